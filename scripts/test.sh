#!/usr/bin/env bash
# Installs what is missing, builds, starts the database and the site (scripts/serve.sh), runs the
# tests under Mono and stops the site.
# Ends with the line "N passed, N failed".
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
cd "$root"
bash scripts/serve.sh
trap 'kill $(cat /tmp/cas-site/nginx.pid /tmp/cas-site/fastcgi.pid) 2>/dev/null || true' EXIT
dotnet build tests/Tests.vbproj -nologo -v q -clp:ErrorsOnly\;NoSummary
set +e
mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" tests/bin/Tests.dll | tee /tmp/cas-xunit.txt
rc=${PIPESTATUS[0]}
set -e
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/cas-xunit.txt |
  awk '{ print ($1 - $2 - $3 - $4) " passed, " ($2 + $3) " failed, " $4 " skipped" }'
exit "$rc"
