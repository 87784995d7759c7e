#!/bin/sh
# Builds both programs and the tests, then runs the tests under Xvfb. Exits with the number of
# failed tests.
set -e
cd "$(dirname "$0")"
dotnet build Tests.vbproj -nologo -v quiet
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.16.3/tools/nunit3-console.exe"
# Settings go to a registry of the run's own, not the user's.
export HOME="$(mktemp -d)" MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1024x768x24" mono "$runner" bin/Tests.dll --inprocess --noresult "$@"
