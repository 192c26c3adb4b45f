#!/usr/bin/env bash
# Builds the program and starts it in the folder run/, where it finds its database and licence file
# under the literal names that the code opens (made here if missing), with the PDF printer ready.
set -e
cd "$(dirname "$0")"
dotnet build src/ventasbasic.vbproj -v q -nologo
mkdir -p run
cd run
[ -f 'c:\lanvovel\bd\ventas.db' ] || sqlite3 'c:\lanvovel\bd\ventas.db' < ../src/ventas.sql
[ -f 'C:\lanvovel\backup\al200517.lsc' ] || : > 'C:\lanvovel\backup\al200517.lsc'
pgrep -x cupsd > /dev/null || cupsd
lpstat -p PDF > /dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
mkdir -p ~/Desktop
LANG=es_MX.UTF-8 mono ../src/bin/Debug/ventasbasic.exe
