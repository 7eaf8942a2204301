#!/bin/bash
# Builds the KMP with its tests and runs them under Xvfb with xunit's console runner on Mono.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/CALRETEC.Tests.vbproj -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
# Mono's file dialogs open on the desktop folder and complain when it is missing.
home=$(mktemp -d)
mkdir "$home/Desktop"
# The runner runs beside the tests with their config, in its own application domain: Mono can hang
# when it unloads a domain of its own for the tests. As Mono ends, a finalizer of its drawing library
# can crash and hang it after the results are written; then the results decide.
out=tests/bin/Debug/net48
cp "$packages/xunit.runner.console/2.9.3/tools/net48/"xunit.* $out/
cp $out/CALRETEC.Tests.dll.config $out/xunit.console.exe.config
results=$(mktemp)
status=0
HOME=$home xvfb-run -a -s "-screen 0 1920x1080x24" timeout -s KILL 600 mono $out/xunit.console.exe \
    $out/CALRETEC.Tests.dll -appdomains denied -parallel none -xml "$results" "$@" || status=$?
if [ $status != 0 ] && grep -q '<assembly .* failed="0" .* errors="0">' "$results"; then
    echo "Mono ended with status $status after all tests had passed."
    status=0
fi
exit $status
