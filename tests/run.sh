#!/usr/bin/env bash
# Builds the program and its tests, then runs every test under Xvfb with Mono.
# Needs the test database (NORVEDEX_TEST_CNN, default norvedex/norvedex@127.0.0.1/norvedex_test).
set -eu
cd "$(dirname "$0")/.."
dotnet build tests/NORVEDEX.Tests.vbproj -c Release -nologo -v q
export MONO_IOMAP=all HOME="$(mktemp -d)"
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a -s "-screen 0 1280x1024x24" mono --debug tests/bin/Release/net48/NORVEDEX.Tests.exe "$@"
fi
exec mono --debug tests/bin/Release/net48/NORVEDEX.Tests.exe "$@"
