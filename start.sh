#!/usr/bin/env bash
# Builds the add-in and starts the stand-in Excel with it on a sheet (the sample one by default),
# with an SMTP server on 127.0.0.1:2525 for the e-mail screens and the SMS gateway stand-in on
# 127.0.0.1:8780 and the SQL Server stand-in on 127.0.0.1:14330, which the settings file
# ([sunucu] sms and sql) points the add-in at.
set -euo pipefail
sheet=$(realpath "${1:-$(dirname "$0")/stubs/ExcelHost/ornek.csv}")
cd "$(dirname "$0")"
dotnet build ExcelMesajSistemi.slnx -c Release -nologo -v q
export UserProfile="$HOME" MONO_IOMAP=all

# ayar SECTION KEY VALUE: sets KEY=VALUE in [SECTION] of TheFile.ini, keeping the rest of it.
ayar() {
  local f="$UserProfile/TheFile.ini"
  touch "$f"
  awk -v s="[$1]" -v k="$2" -v v="$3" '
    function put() { if (!done) print k "=" v; done = 1 }
    /^\[/ { if (in_s) put(); in_s = (tolower($0) == tolower(s)) }
    in_s && tolower($0) ~ "^" tolower(k) "=" { put(); next }
    { print }
    END { if (!done) { if (!in_s) print s; put() } }' "$f" > "$f.tmp" && mv "$f.tmp" "$f"
}
ayar sunucu sms "http://127.0.0.1:8780/smsgw-ws/"
ayar sunucu sql "127.0.0.1,14330"
/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 &
mono stubs/SmsGateway/bin/Release/net48/SmsGateway.exe 8780 &
mono stubs/SqlServer/bin/Release/net48/SqlServer.exe 14330 &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
mono stubs/ExcelHost/bin/Release/net48/ExcelHost.exe "$sheet"
