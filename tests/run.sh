#!/usr/bin/env bash
# Builds MiroLin and its tests, then runs them under Mono on Xvfb with a window manager
# (SendKeys reaches only the active window).
set -eu
cd "$(dirname "$0")"
dotnet build -nologo -v quiet MiroLin.Tests.vbproj
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1024x768x24" bash -c \
  'matchbox-window-manager -use_titlebar no 2>/dev/null & sleep 1; mono bin/Debug/net48/MiroLin.Tests.exe "\"$PWD/sample.txt\""'
