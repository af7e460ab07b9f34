#!/usr/bin/env bash
# Starts the program as it runs here: builds it if needed, starts the stand-in server (unless it runs), and runs
# BeldaZa.exe with Mono from its output folder, with the browser engine stand-in and the server as proxy.
set -e
cd "$(dirname "$0")"
[ -f src/bin/Debug/net48/BeldaZa.exe ] || dotnet build src/BeldaZa.vbproj -v q -nologo
bash stubs/Server/start.sh
cd src/bin/Debug/net48
MONO_IOMAP=all MONO_BROWSER_ENGINE=webkit http_proxy=http://127.0.0.1:${STANDIN_PORT:-3128} https_proxy=http://127.0.0.1:${STANDIN_PORT:-3128} exec mono BeldaZa.exe "$@"
