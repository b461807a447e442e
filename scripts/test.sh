#!/usr/bin/env bash
# Installs what is missing, builds, starts the database and the site (scripts/serve.sh), runs the
# xunit tests under Mono and the browser tests in headless Chromium, and stops the site.
# Ends with the line "N passed, N failed, N skipped".
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
cd "$root"
bash scripts/serve.sh
trap 'kill $(cat /tmp/cas-site/nginx.pid /tmp/cas-site/fastcgi.pid) 2>/dev/null || true' EXIT
dotnet build tests/Tests.vbproj -nologo -v q -clp:ErrorsOnly\;NoSummary
(cd tests/browser && npm ci --no-audit --no-fund -q >/dev/null)
set +e
mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" tests/bin/Tests.dll | tee /tmp/cas-xunit.txt
xunit=${PIPESTATUS[0]}
(cd tests/browser && node --test) | tee /tmp/cas-browser.txt
browser=${PIPESTATUS[0]}
set -e
read -r total errors failed skipped < <(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/cas-xunit.txt)
pass=$(sed -n 's/^# pass //p' /tmp/cas-browser.txt)
fail=$(sed -n 's/^# fail //p' /tmp/cas-browser.txt)
echo "$((total - errors - failed - skipped + ${pass:-0})) passed, $((errors + failed + ${fail:-0})) failed, $skipped skipped"
[ "$xunit" = 0 ] && [ "$browser" = 0 ]
