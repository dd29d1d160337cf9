#!/usr/bin/env bash
# Builds the program and its tests, starts what they need from stubs/, runs the tests under
# Xvfb and prints one line 'N passed, N failed'. Exits non-zero when a step or a test fails.
set -euo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
dotnet build tests/renrifen.Tests -nologo -v q
bash stubs/start.sh
# The tests' own database, new on every run (the runner under Mono does not read a test
# project's App.config, so the connection comes from this variable).
db=renrifen_test
export RENRIFEN_TEST_CONNECTION="${RENRIFEN_TEST_CONNECTION:-Data Source=127.0.0.1,${RENRIFEN_TDS_PORT:-1433};Initial Catalog=$db;User ID=sa;Password=renrifen}"
db=$(sed -E 's/.*Initial Catalog=([^;]*).*/\1/' <<<"$RENRIFEN_TEST_CONNECTION")
mariadb --socket="${RENRIFEN_MARIADB_DIR:-/tmp/renrifen-mariadb}/mysqld.sock" -u root -e "DROP DATABASE IF EXISTS \`$db\`"
# Mono's file dialogs open in ~/Desktop and warn with a message box where it is missing.
mkdir -p "$HOME/Desktop"
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48)/xunit.console.exe
out=$(mktemp)
set +e
(cd tests/renrifen.Tests/bin/Debug/net48 && timeout 1800 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" renrifen.Tests.dll -noshadow -parallel none "$@") 2>&1 | tee "$out"
set -e
line=$(grep -E "Total: [0-9]+" "$out" | tail -1)
[ -n "$line" ] || { echo "0 passed, 1 failed"; exit 1; }
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line")
skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
failed=$((failed + errors))
echo "$((total - failed - skipped)) passed, $failed failed"
[ "$failed" -eq 0 ]
