#!/usr/bin/env bash
# Builds every project and runs the tests under Mono on a virtual display, with a registry of their own.
set -o pipefail
cd "$(dirname "$0")"
stubs=$PWD/stubs/bin
for proj in tests/*/*.vbproj; do dotnet build "$proj" -nologo -v q || exit 1; done
total=0; failed=0
for dir in tests/*/bin/Debug/net48; do
  name=$(basename "$(dirname "$(dirname "$(dirname "$dir")")")")
  log=$(mktemp)
  (cd "$dir" && PATH="$stubs:$PATH" HOME=$(mktemp -d) MONO_IOMAP=all xvfb-run -a mono xunit.console.exe "$name.dll" -parallel none) 2>&1 | tee "$log"
  line=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' "$log" | tail -1)
  [ -n "$line" ] || { echo "$name: the runner gave no summary"; failed=$((failed + 1)); continue; }
  read -r t e f s <<<"$(echo "$line" | tr -dc '0-9 ' | xargs)"
  total=$((total + t - s)); failed=$((failed + e + f))
done
echo "$((total - failed)) passed, $failed failed"
[ "$failed" -eq 0 ] && [ "$total" -gt 0 ]
