#!/bin/sh
# Starts the program: builds it, makes the database from ClinicData/db/Clinic.sql the first
# time, starts the CUPS printer "PDF" (PDF files in ~/PDF), then runs it under Mono, inside Xvfb
# when there is no display.
set -e
cd "$(dirname "$0")"
. ./scripts/need.sh
need mono mono-complete
need xvfb-run xvfb
need sqlite3 sqlite3
need cupsd cups
[ -e /usr/lib/cups/backend/cups-pdf ] || MISSING="$MISSING printer-driver-cups-pdf"
fc-list :lang=th | grep -q . || MISSING="$MISSING fonts-thai-tlwg"
install_needed

dotnet build ClinicMain/src/ClinicMain.vbproj -nologo -v q
BIN=ClinicMain/src/bin/Debug/net48
[ -f "$BIN/clinic.db" ] || sqlite3 "$BIN/clinic.db" < ClinicData/db/Clinic.sql

lpstat -r 2>/dev/null | grep -q "is running" || { $SUDO cupsd; sleep 1; }
lpstat -p PDF >/dev/null 2>&1 || $SUDO lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd

cd "$BIN"
[ -n "$DISPLAY" ] && exec env MONO_IOMAP=all mono ClinicMain.exe
exec env MONO_IOMAP=all xvfb-run -a -s "-screen 0 1366x768x24" mono ClinicMain.exe
