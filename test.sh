#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, starts the stand-in server from its seed data, and runs the tests
# under Xvfb with Mono, as the program runs (see README).
set -e
cd "$(dirname "$0")"
dotnet build tests/BeldaZa.Tests.vbproj -v q -nologo
dotnet build stubs/Server/StandInServer.vbproj -v q -nologo
bash stubs/Server/start.sh --reset
export MONO_IOMAP=all MONO_BROWSER_ENGINE=webkit http_proxy=http://127.0.0.1:${STANDIN_PORT:-3128} https_proxy=http://127.0.0.1:${STANDIN_PORT:-3128}
xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" tests/bin/Debug/net48/BeldaZa.Tests.dll "$@"
