#!/usr/bin/env bash
# Builds and runs the tests under Xvfb with a window manager, which the screens need for Activated.
cd "$(dirname "$0")"
export MONO_IOMAP=all LANG=ja_JP.UTF-8 DOTNET_CLI_UI_LANGUAGE=en
xvfb-run -a -s "-screen 0 1280x1024x24" bash -c 'matchbox-window-manager -use_titlebar no & timeout 1500 dotnet test -nologo "$@"' run "$@"
