#!/usr/bin/env bash
# Builds the add-in and starts the stand-in Excel with it on a sheet (the sample one by default),
# with an SMTP server on 127.0.0.1:2525 for the e-mail screens.
set -euo pipefail
sheet=$(realpath "${1:-$(dirname "$0")/stubs/ExcelHost/ornek.csv}")
cd "$(dirname "$0")"
dotnet build stubs/ExcelHost/ExcelHost.vbproj -c Release -nologo -v q
export UserProfile="$HOME" MONO_IOMAP=all
/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
mono stubs/ExcelHost/bin/Release/net48/ExcelHost.exe "$sheet"
