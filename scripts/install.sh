#!/usr/bin/env bash
# Installs the Debian packages that the build, the database and the site need, where missing.
# The .NET SDK (dotnet) is taken as present; NuGet packages come with `dotnet build`.
set -euo pipefail
packages=(mono-complete postgresql-15 postgresql-15-orafce nginx-light mono-fastcgi-server4)
missing=()
for p in "${packages[@]}"; do
  dpkg -s "$p" >/dev/null 2>&1 || missing+=("$p")
done
if [ ${#missing[@]} -gt 0 ]; then
  sudo=""; [ "$(id -u)" = 0 ] || sudo=sudo
  $sudo apt-get update -qq
  DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y -qq "${missing[@]}" >/dev/null
fi
