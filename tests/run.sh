#!/bin/bash
# Builds the program and its tests and runs the tests as the program's users run it: Russian
# locale, Microsoft Sans Serif drawn as Liberation Sans, the help viewer stand-in, under Xvfb.
# Settings are kept in a fresh folder, so the runs start from the defaults. Arguments go to
# the NUnit console runner.
set -e
top=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$top/tests/RC.Tests" -nologo -v q
cd "$top/tests/RC.Tests/bin/Debug/net48"
export LANG=ru_RU.UTF-8 FONTCONFIG_FILE="$top/fonts.conf" MONO_HELP_VIEWER="$top/stubs/hh"
export XDG_DATA_HOME=$(mktemp -d)
xvfb-run -a -s "-screen 0 1024x768x24" mono \
    "${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.22.0/tools/nunit3-console.exe" \
    RC.Tests.dll --inprocess "$@"
