#!/usr/bin/env bash
# Installs what is missing (Debian's packages, jQuery from npm), builds and starts the site on
# port 8090, and runs the tests against it.
set -e
cd "$(dirname "$0")"
packages="mono-fastcgi-server4 libmono-sqlite4.0-cil mono-mcs nginx sqlite3 llvm curl"
if ! dpkg -s $packages > /dev/null 2>&1; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y $packages
fi
jquery=src/App_JScript/jquery-1.9.1.min.js
if [ ! -f $jquery ]; then
    npm pack jquery@1.9.1 --pack-destination /tmp --silent > /dev/null
    tar -xzOf /tmp/jquery-1.9.1.tgz package/jquery.min.js > $jquery
fi

log=$(mktemp)
./start.sh 8090 > "$log" 2>&1 &
site=$!
trap 'kill $site' EXIT
until curl -sf -o /dev/null http://127.0.0.1:8090/App_Themes/stylesheet-8000.css; do
    kill -0 $site 2> /dev/null || { cat "$log"; exit 1; }
    sleep 1
done
SITE_URL=http://127.0.0.1:8090 dotnet test tests
