#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Xvfb.
set -e
cd "$(dirname "$0")"
dotnet build SententiaeLatinae.Tests.vbproj -nologo -v q
export MONO_IOMAP=all
export ALSA_CONFIG_PATH=/usr/share/alsa/alsa.conf:$(cd .. && pwd)/stubs/alsa-null.conf
cd bin/Debug/net48
timeout 1800 xvfb-run -a -s "-screen 0 1280x1024x24" mono ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe SententiaeLatinae.Tests.dll --noresult "$@"
