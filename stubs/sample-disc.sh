#!/bin/sh
# Stand-in for the product disc: lays out in DISC every path the menu builds, each a copy
# of standin.sh, and, given the menu's built exe, starts it in DISC/Start as the disc would.
# Usage: sample-disc.sh DISC [EXE]
set -e
disc=$1
stubs=$(cd "$(dirname "$0")" && pwd)
for f in Start/Drivers/Installer.exe Start/PFuSch/GERMAN/setup.exe Start/PFuSch/ENGLISH/setup.exe \
    Start/PFuSch/FRENCH/setup.exe Start/MXULF.pdf Start/MXULF_E.pdf Start/MXULF_FR.pdf \
    ZSP/ZSP_Setup.exe ZCS/zcs_Setup.exe PFuSch/Installationsanleitung_MXULF.pdf \
    PFuSch/Installation_Guide_MXULF.pdf Start/www.talroto.at; do
    mkdir -p "$disc/$(dirname "$f")"
    cp "$stubs/standin.sh" "$disc/$f"
done
if [ -n "$2" ]; then
    exe=$(cd "$(dirname "$2")" && pwd)/$(basename "$2")
    cd "$disc/Start"
    MONO_IOMAP=all exec mono "$exe"
fi
