#!/bin/sh
# Builds both programs and the tests, then runs the tests under Xvfb; fails when a test fails.
set -e
cd "$(dirname "$0")"
dotnet build Tests.vbproj -nologo -v quiet
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.16.3/tools/nunit3-console.exe"
# Settings and files of the run go to a folder of its own, not to the user's.
work="$(mktemp -d)"
trap 'rm -rf "$work"' EXIT
export HOME="$work" TMPDIR="$work" MONO_IOMAP=all
timeout 1800 xvfb-run -a -s "-screen 0 1024x768x24" mono "$runner" bin/Tests.dll --inprocess --noresult "$@"
