#!/usr/bin/env bash
# Builds everything (Scrabble.sln) and runs all the tests: the model library's on dotnet, the
# net48 ones (the game's, under Xvfb, and the WPF classes') on Mono with the xunit console runner.
# The last line counts them: "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")"
dotnet build Scrabble.sln || exit 1
passed=0; failed=0
count() { # adds a runner's counts; one that failed with no failure counted counts as one
  local out=$1 rc=$2 t f
  t=$(grep -oE 'Total: *[0-9]+' <<<"$out" | grep -oE '[0-9]+' | paste -sd+ | bc)
  f=$(grep -oE '(Failed|Errors): *[0-9]+' <<<"$out" | grep -oE '[0-9]+' | paste -sd+ | bc)
  [ "$rc" -ne 0 ] && [ "${f:-0}" -eq 0 ] && f=1
  passed=$((passed + ${t:-0} - ${f:-0})); failed=$((failed + ${f:-0}))
}
out=$(dotnet test --no-build ScrabbleModel/tests/ScrabbleModel.Tests.csproj 2>&1); rc=$?; echo "$out"
count "$out" $rc
runner=$(dirname "$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net452" -name xunit.console.exe)")
for t in Scrabble/wpftests/bin/Debug/net48/ScrabbleWpf.Tests.dll Scrabble/tests/bin/Debug/net48/App.Tests.dll; do
  # The game reads its word lists beside the running program, so the runner runs from the tests' folder.
  cp "$runner"/* "$(dirname "$t")/"
  out=$(timeout 1200 xvfb-run -a -s "-screen 0 1400x1000x24" mono "$(dirname "$t")/xunit.console.exe" "$t" -noappdomain 2>&1); rc=$?; echo "$out"
  count "$out" $rc
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ]
