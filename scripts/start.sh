#!/usr/bin/env bash
# Starts TermAdmin under Mono against the hub stand-in, in the build folder, and stops the
# stand-in when the program ends. Without a display it runs under Xvfb.
set -e
cd "$(dirname "$0")/.."
bash scripts/setup.sh
source scripts/hub.sh
cd src/bin/Debug/net48
if [ -n "$DISPLAY" ]; then mono TermAdmin.exe; else xvfb-run -a mono TermAdmin.exe; fi
