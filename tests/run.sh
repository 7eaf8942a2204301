#!/bin/bash
# Builds the KMP with its tests and runs them under Xvfb with xunit's console runner on Mono.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/CALRETEC.Tests.vbproj -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
# Mono's file dialogs open on the desktop folder and complain when it is missing.
home=$(mktemp -d)
mkdir "$home/Desktop"
HOME=$home xvfb-run -a -s "-screen 0 1920x1080x24" mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/bin/Debug/net48/CALRETEC.Tests.dll -parallel none "$@"
