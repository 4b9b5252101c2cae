#!/bin/bash
# Builds every part and runs every test under Mono. Needs an X screen in DISPLAY (see README).
set -e
cd "$(dirname "$0")"
export LANG=en_US.UTF-8 MONO_IOMAP=all COMPUTERNAME=${COMPUTERNAME:-POS1} DISPLAY=${DISPLAY:-:99}
export FONTCONFIG_FILE=$PWD/003_CalteRio/fonts.conf
XUNIT=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe
fail=0
run() { mono "$XUNIT" "$@" -parallel none || fail=1; }

dotnet build 001_AccessDatafileBackup/tests -c Release -v q -nologo
run 001_AccessDatafileBackup/tests/bin/Release/net48/AccessDatafileBackup.Tests.dll

dotnet build 002_GalriTo/tests -c Release -v q -nologo
dotnet build 002_GalriTo/example -c Release -v q -nologo
run 002_GalriTo/tests/bin/Release/net48/GalriTo.Tests.dll
mono 002_GalriTo/example/bin/Release/net48/GalriToExample.exe || fail=1

dotnet build 003_CalteRio/tests -c Release -v q -nologo
run 003_CalteRio/tests/bin/Release/net48/CalteRio.Tests.dll

exit $fail
