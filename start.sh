#!/bin/bash
# Starts the KMP with its stand-ins (see README.md): the device stand-in on 127.0.0.1:8090 with
# the two device addresses pointed at it, the program stand-ins in the working folder run/ (also on
# PATH), and the KMP itself in that folder, under xvfb-run where there is no display.
set -e
cd "$(dirname "$0")"
for project in src/CALRETEC.vbproj stubs/devices/devices.vbproj stubs/programs/programs.vbproj; do
    dotnet build "$project" -nologo -v q
done
mkdir -p run/kmp "run/C:/PC_DIMMER" run/https:/www.product-site.example
cp -r src/bin/Debug/net48/. run/kmp/
cp run/kmp/placeholder_nummern.jpg 'run/C:\KMP\placeholder_nummern.jpg'
sed -i -E 's#(key="Adresse(Rollo|Dimmer)" value=")[^"]*#\1127.0.0.1:8090#' run/kmp/CALRETEC.exe.config
# Mono's Shell looks for C:\PC_DIMMER\PC_DIMMER_CMD.exe as one file name in the working folder,
# then starts C:/PC_DIMMER/PC_DIMMER_CMD.exe below it.
# Process.Start("explorer.exe", ...) hands the bare name to mono, which looks in the working folder.
# Mono takes the Website address as a program path below the working folder: the browser stand-in.
for name in rundll32.exe explorer.exe cmd 'C:\PC_DIMMER\PC_DIMMER_CMD.exe' C:/PC_DIMMER/PC_DIMMER_CMD.exe \
    'https:/www.product-site.example/#pricing-and-download'; do
    install -m 755 stubs/programs/bin/Debug/net48/programs.exe "run/$name"
done
mono stubs/devices/bin/Debug/net48/devices.exe 8090 &
trap 'kill $!' EXIT
cd run
export PATH=$PWD:$PATH
if [ -n "$DISPLAY" ]; then mono kmp/CALRETEC.exe; else xvfb-run -a mono kmp/CALRETEC.exe; fi
