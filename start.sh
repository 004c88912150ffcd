#!/usr/bin/env bash
# Builds and starts Change Name under Mono, on the display in DISPLAY or else under Xvfb.
source "$(dirname "$0")/setup.sh"
cd src/bin/Release/net48
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then exec mono ChangeName.exe; fi
exec xvfb-run -a -s "-screen 0 1280x1024x24" mono ChangeName.exe
