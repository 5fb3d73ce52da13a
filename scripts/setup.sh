#!/usr/bin/env bash
# Installs what is missing (Debian packages) and builds the site into src/bin.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
packages="mono-devel mono-fastcgi-server4 nginx-light postgresql postgresql-15-orafce libjs-jquery"
if ! dpkg -s $packages >/dev/null 2>&1; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $packages >/dev/null
fi
dotnet build "$root/src/App.vbproj" -nologo -v q -clp:NoSummary
dotnet build "$root/stubs/Stubs.vbproj" -nologo -v q -clp:NoSummary
mkdir -p "$root/src/Scripts"
cp /usr/share/javascript/jquery/jquery.min.js "$root/src/Scripts/jquery.min.js"
