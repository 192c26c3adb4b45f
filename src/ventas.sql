-- Schema of the point-of-sale database (c:\lanvovel\bd\ventas.db). It ships without rows: no
-- employee, licence key or setting.
CREATE TABLE IF NOT EXISTS config (nconf INTEGER, estado TEXT, activ TEXT, puerto TEXT, nind INTEGER, logot TEXT, logo TEXT, nomim TEXT);
CREATE TABLE IF NOT EXISTS empresa (nombre TEXT, direccion TEXT, colonia TEXT, ciudad TEXT, estado TEXT);
CREATE TABLE IF NOT EXISTS empleados (nempleado INTEGER, idemp TEXT, contra TEXT, nombre TEXT, permiso TEXT);
CREATE TABLE IF NOT EXISTS caja (fidc INTEGER, fecha TEXT, incaja NUMERIC, fincaja NUMERIC, totalv NUMERIC, tscaja NUMERIC, status TEXT, idemp TEXT);
CREATE TABLE IF NOT EXISTS dinero (fidc INTEGER, denom NUMERIC, cant NUMERIC, tipo TEXT);
CREATE TABLE IF NOT EXISTS scaja (fids INTEGER, fecha TEXT, motivo TEXT, ref TEXT, cant NUMERIC, idemp TEXT);
CREATE TABLE IF NOT EXISTS venta (fidv INTEGER, fecha TEXT, idemp TEXT, subtotal NUMERIC, iva NUMERIC, total NUMERIC);
CREATE TABLE IF NOT EXISTS prod (nprod INTEGER, idprod TEXT, descr TEXT, clase TEXT, precio NUMERIC, existencia NUMERIC, eximinim NUMERIC, eximaxim NUMERIC, unidad TEXT, imp NUMERIC, civa TEXT);
CREATE TABLE IF NOT EXISTS prov (fidp INTEGER, nombre TEXT, tel TEXT, contac TEXT, area TEXT);
CREATE TABLE IF NOT EXISTS binv (fidbi INTEGER, fecha TEXT, idprod TEXT, cant NUMERIC, motivo TEXT, idemp TEXT);
CREATE TABLE IF NOT EXISTS indicador (nind INTEGER, modelo TEXT, marca TEXT);
