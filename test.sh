#!/usr/bin/env bash
# Builds everything, rebuilds the test database from db/ and runs the tests under Xvfb.
# The last line is "N passed, N failed"; the exit status is non-zero when a test fails.
set -uo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1 FONTCONFIG_FILE="$PWD/fonts.conf"

fail() { echo "$1"; echo "0 passed, 0 failed"; exit 1; }

# H1210NE_TEST_DB names another test database, so that two checkouts can test side by side.
DB=${H1210NE_TEST_DB:-h1210ne_test}
db/setup.sh "$DB" --fresh || fail "the test database could not be set up"
dotnet build H1210NE.slnx -nologo -v q -clp:ErrorsOnly || fail "the build failed"
sed -i -E "s/Database=[^;]*;/Database=$DB;/" tests/bin/Debug/net48/INI/初期設定.xml

out=$(mktemp)
xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test tests/H1210NE.Tests.vbproj --no-build -nologo "$@" 2>&1 | tee "$out"
status=${PIPESTATUS[0]}
summary=$(grep -E "^(Passed|Failed)!" "$out" | tail -1)
passed=$(sed -E 's/.*Passed: *([0-9]+).*/\1/' <<<"$summary")
failed=$(sed -E 's/.*Failed: *([0-9]+),.*/\1/' <<<"$summary")
rm -f "$out"
[ -n "$summary" ] || { passed=0; failed=0; [ "$status" -ne 0 ] || status=1; }
echo "${passed} passed, ${failed} failed"
exit "$status"
