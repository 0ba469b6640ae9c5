#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, then runs the tests under Mono (with Xvfb when
# there is no screen). Settings and logs go to a scratch folder, not the user's own.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/RFIDVerification.Tests -nologo -v q
scratch=$(mktemp -d)
export XDG_CONFIG_HOME="$scratch/config" NORTHERNAPEX_LOG="$scratch/northernapex.log" MONO_IOMAP=all
mkdir -p "$XDG_CONFIG_HOME"
runner=$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48)/xunit.console.exe
run=(mono "$runner" tests/RFIDVerification.Tests/bin/Debug/net48/RFIDVerification.Tests.dll -noshadow)
[ -n "${DISPLAY:-}" ] || run=(xvfb-run -a "${run[@]}")
set +e
"${run[@]}" | tee "$scratch/out.txt"
status=${PIPESTATUS[0]}
set -e
summary=$(grep -E "Total: [0-9]+" "$scratch/out.txt" | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$summary")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$summary")
echo "$((total - failed)) passed, $((failed + errors)) failed"
exit "$status"
