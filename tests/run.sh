#!/usr/bin/env bash
# Builds the program, its tests and the parts example, starts Xvfb and the SQL Server stand-in on
# a throwaway database, runs the tests under Mono, prints 'N passed, N failed' and stops what it
# started.
set -u
cd "$(dirname "$0")/.."
work=$(mktemp -d)
pids=()
cleanup() { for p in "${pids[@]}"; do kill "$p" 2>/dev/null; done; wait 2>/dev/null; rm -rf "$work"; }
trap cleanup EXIT

dotnet build tests -nologo -v q || exit 1
dotnet build stubs/SqlServer -c Release -nologo -v q || exit 1
# The example of the parts no screen opens is built too, so that it keeps compiling.
dotnet build examples/Parts -nologo -v q || exit 1

display=:${TEST_DISPLAY:-97}
Xvfb "$display" -screen 0 1280x1024x24 -noreset >/dev/null 2>&1 & pids+=($!)
export DISPLAY=$display

export TEST_SQL_PORT=${TEST_SQL_PORT:-14333}
dotnet run --project stubs/SqlServer -c Release --no-build -- "$work/test.db" "$TEST_SQL_PORT" >"$work/sql.log" 2>&1 & pids+=($!)
for _ in $(seq 1 60); do grep -q listening "$work/sql.log" && break; sleep 0.5; done
grep -q listening "$work/sql.log" || { cat "$work/sql.log"; echo "the SQL Server stand-in did not start"; exit 1; }

# The runner goes beside the tests, so that Application.StartupPath holds the Images folder.
out=tests/bin/Debug/net48
cp "$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')"/xunit.runner.console/2.9.3/tools/net472/* "$out"/
# A message box left open by a failing screen would wait for ever: the run is bounded.
timeout 1200 mono "$out/xunit.console.exe" "$out/Tests.dll" -noshadow -parallel none "$@" | tee "$work/out.txt"
code=${PIPESTATUS[0]}

summary=$(grep -a 'Total:' "$work/out.txt" | tail -n 1)
total=$(sed -n 's/.*Total: \([0-9]*\).*/\1/p' <<<"$summary")
failed=$(sed -n 's/.*Failed: \([0-9]*\).*/\1/p' <<<"$summary")
errors=$(sed -n 's/.*Errors: \([0-9]*\).*/\1/p' <<<"$summary")
skipped=$(sed -n 's/.*Skipped: \([0-9]*\).*/\1/p' <<<"$summary")
if [ -z "$total" ] || [ -z "$failed" ] || [ "$total" -eq 0 ]; then
  echo "0 passed, 1 failed"; echo "no test ran"; exit 1
fi
failed=$((failed + ${errors:-0}))
echo "$((total - failed - ${skipped:-0})) passed, $failed failed, ${skipped:-0} skipped"
[ "$code" -eq 0 ] && [ "$failed" -eq 0 ]
