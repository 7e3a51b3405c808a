#!/usr/bin/env bash
# Stand-in for Windows' process names under Mono: Mono names another process after its runtime
# binary, so the program's single-copy check (Process.GetProcessesByName) could not see its other
# copies. This runs a .NET program under a copy of the mono runtime named after the program, with
# the stand-ins of stubs/bin on the PATH and MONO_IOMAP=all.
exe=$(readlink -f "$1"); shift
name=$(basename "$exe" .exe)
bin=$(cd "$(dirname "$0")" && pwd)/bin
mkdir -p "$bin"
[ -x "$bin/$name" ] || cp "$(readlink -f "$(command -v mono)")" "$bin/$name"
export PATH="$bin:$PATH" MONO_IOMAP=all
exec "$bin/$name" "$exe" "$@"
