#!/usr/bin/env bash
# Installs the Debian packages that the build, the database, the site and the browser tests need,
# where missing, and
# jQuery and DataTables from npm into src/SearchHelper/ (not committed).
# The .NET SDK (dotnet) is taken as present; NuGet packages come with `dotnet build`.
set -euo pipefail
packages=(mono-complete postgresql-15 postgresql-15-orafce nginx-light mono-fastcgi-server4 chromium)
missing=()
for p in "${packages[@]}"; do
  dpkg -s "$p" >/dev/null 2>&1 || missing+=("$p")
done
command -v npm >/dev/null || missing+=(npm)
if [ ${#missing[@]} -gt 0 ]; then
  sudo=""; [ "$(id -u)" = 0 ] || sudo=sudo
  $sudo apt-get update -qq
  DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y -qq "${missing[@]}" >/dev/null
fi
helper="$(cd "$(dirname "$0")/.." && pwd)/src/SearchHelper"
if [ ! -f "$helper/jquery.dataTables.min.js" ]; then
  packs=$(mktemp -d)
  (cd "$packs" && npm pack -q jquery@1.8.2 datatables@1.10.18 >/dev/null 2>&1 &&
    tar xzf jquery-1.8.2.tgz && mv package jquery && tar xzf datatables-1.10.18.tgz && mv package datatables)
  mkdir -p "$helper" "$helper/../images"
  cp "$packs/jquery/tmp/jquery.js" "$helper/jquery-1.8.2.min.js"
  cp "$packs/datatables/media/js/jquery.dataTables.min.js" "$packs/datatables/media/css/jquery.dataTables.min.css" "$helper/"
  cp "$packs"/datatables/media/images/*.png "$helper/../images/"
  rm -rf "$packs"
fi
