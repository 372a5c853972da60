#!/usr/bin/env bash
# Builds both programs and their tests, then runs each test project under Xvfb against the tool
# stand-in (stubs/run.sh), and prints the closing line "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
runner="$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
passed=0; failed=0; status=0
for t in CalsaFen NewCalsaFen; do
  dotnet build "tests/$t.Tests/$t.Tests.vbproj" -nologo -v q -o "tests/$t.Tests/bin/out" || { status=1; failed=$((failed+1)); continue; }
  log=$(mktemp)
  stubs/run.sh -- mono "$runner" "tests/$t.Tests/bin/out/$t.Tests.dll" -parallel none 2>&1 | tee "$log"
  line=$(grep -E 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+' "$log" | tail -n 1)
  if [ -z "$line" ]; then status=1; failed=$((failed+1)); continue; fi
  total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line")
  errs=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line")
  fails=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line")
  skips=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
  passed=$((passed + total - fails - skips))
  failed=$((failed + fails + errs))
  rm -f "$log"
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] && [ "$status" -eq 0 ]
