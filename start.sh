#!/usr/bin/env bash
# Builds the site and serves it on 127.0.0.1 at the port given (8080 unless given) until stopped:
# nginx in front, ASP.NET under Mono's FastCGI server behind it on the next port.
set -e
cd "$(dirname "$0")"
port=${1:-8080}
# The stand-in's build builds the site and the Telerik stand-in with it, all into src/bin.
dotnet build stubs/PasswordList -nologo -v q
[ -f src/App_Data/Passwordstate.db ] || sqlite3 src/App_Data/Passwordstate.db < src/App_Data/Passwordstate.sql
run=$(mktemp -d)
sed -e "s|PORT|$port|; s|FASTCGI|$((port + 1))|; s|ROOT|$PWD/src|" nginx.conf > "$run/nginx.conf"
trap 'kill $(jobs -p) 2>/dev/null; rm -rf "$run"' EXIT
trap exit INT TERM
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:$((port + 1)) &
nginx -p "$run" -c "$run/nginx.conf" &
echo "Serving http://127.0.0.1:$port/passwordlist.aspx?PasswordStrengthPolicyID=1"
wait -n
