#!/usr/bin/env bash
# Builds KompaktRechner and starts it (./kompakt.sh start) or runs all tests (./kompakt.sh test)
# in the environment the program expects: German culture, backslash paths mapped by Mono, an X
# display with a window manager, and a default printer (a cups-pdf printer stands in for it).
set -e
cd "$(dirname "$0")"
export LANG=de_DE.UTF-8 MONO_IOMAP=all
if [ -z "$DISPLAY" ]; then
  export DISPLAY=:99
  Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  sleep 2
  openbox >/dev/null 2>&1 &
  sleep 1
fi
pgrep -x cupsd >/dev/null || { cupsd; sleep 2; }
if ! LANG=C lpstat -d 2>/dev/null | grep -q "system default destination:"; then
  lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_noopt.ppd -E && lpadmin -d PDF
fi
case "$1" in
  start)
    dotnet build 002_KompaktRechner/src/KompaktRechner.vbproj -v q -nologo
    cd 002_KompaktRechner/src/bin/Debug/net48 && exec mono KompaktRechner.exe "${@:2}" ;;
  test)
    # The tests keep their settings files (under clMain.root) in a folder of their own.
    export XDG_CONFIG_HOME=$(mktemp -d)
    dotnet build tests/KompaktRechner.Tests.vbproj -v q -nologo
    cd tests/bin/Debug/net48
    exec mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" KompaktRechner.Tests.dll "${@:2}" ;;
  *) echo "usage: $0 start|test"; exit 2 ;;
esac
