#!/usr/bin/env bash
# Installs what the project needs (as root, on Debian), builds the solution and the C stand-ins,
# and runs every test project under Mono: those with PlatformTarget x86 in the 32-bit Mono.
set -uo pipefail
cd "$(dirname "$0")"
bash ./setup.sh || exit 1
pgrep -x Xvfb >/dev/null || { Xvfb :99 >/dev/null 2>&1 & sleep 1; }
export DISPLAY=${DISPLAY:-:99} MONO_IOMAP=all
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472)/xunit.console.exe
passed=0 failed=0
for proj in */tests/*.*proj; do
  dll=$(dirname "$proj")/bin/Release/net48/$(basename "${proj%.*}").dll
  if grep -q '<PlatformTarget>x86</PlatformTarget>' "$proj"; then
    if ! command -v mono32 >/dev/null; then
      echo "$proj: not run, this machine runs no 32-bit code ($(uname -m))"; continue
    fi
    mono=mono32
  else
    mono=mono
  fi
  lib=$PWD/.build/lib64; [ $mono = mono32 ] && lib=$PWD/.build/lib32
  LD_LIBRARY_PATH=$lib $mono "$runner" "$dll" -noshadow > .build/tests.out 2>&1; out=$(cat .build/tests.out); echo "$out"
  line=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' <<<"$out" | tail -1)
  if [ -z "$line" ]; then failed=$((failed + 1)); continue; fi
  read -r t e f s < <(grep -o '[0-9]\+' <<<"$line" | tr '\n' ' ')
  passed=$((passed + t - e - f - s)) failed=$((failed + e + f))
done
echo "Tests: $passed passed, $failed failed"
[ "$failed" -eq 0 ]
