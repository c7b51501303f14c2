#!/bin/bash
# Builds every part into bin/ and runs the tests under Xvfb on Mono, in a registry of their own.
set -eo pipefail
cd "$(dirname "$0")"
export NUGET_PACKAGES="${NUGET_PACKAGES:-$HOME/.nuget/packages}"
dotnet build All.sln
export HOME="$(mktemp -d)" MONO_REGISTRY_PATH="$(mktemp -d)" MONO_IOMAP=all
export PATH="$PWD/bin/host:$PATH"
regedit /s stubs/host/registry-seed.reg   # the keys a fresh Windows holds, into the tests' own registry
xvfb-run -a dotnet test All.sln --no-build -m:1 2>&1 | tee "$HOME/test.log"
grep -E '^(Passed|Failed)!' "$HOME/test.log" | sed -E 's/.*Failed: *([0-9]+), Passed: *([0-9]+).*/\1 \2/' |
  awk '{f+=$1; p+=$2} END {printf "%d passed, %d failed\n", p, f; exit (f > 0 || p == 0)}'
