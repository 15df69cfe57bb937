#!/usr/bin/env bash
# Builds both programs and runs every test project under Mono on its own Xvfb display.
# Prints one closing line "N passed, N failed"; exits non-zero when a build or a test fails.
set -uo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build cs/Kakuro.csproj -c Release -nologo -v q && dotnet build src/App.vbproj -c Release -nologo -v q || exit 1
passed=0 failed=0 status=0
for project in tests/*/; do
  log=$(mktemp)
  xvfb-run -a -s "-screen 0 1024x768x24" dotnet test "$project" -c Release -nologo 2>&1 | tee "$log"
  [ "${PIPESTATUS[0]}" -eq 0 ] || status=1
  line=$(grep -E "(Passed|Failed)! +- Failed: +[0-9]+, Passed: +[0-9]+" "$log" | tail -1)
  [ -n "$line" ] || status=1
  f=$(sed -E 's/.*Failed: +([0-9]+),.*/\1/' <<<"$line"); p=$(sed -E 's/.*Passed: +([0-9]+),.*/\1/' <<<"$line")
  passed=$((passed + ${p:-0})); failed=$((failed + ${f:-0}))
  rm -f "$log"
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] && exit $status || exit 1
