#!/bin/bash
# Installs what the program, its stand-ins and its tests need (Debian packages, as root), builds
# them into out/, and with "test" runs the tests under Xvfb with a window manager.
set -euo pipefail
cd "$(dirname "$0")"
apt-get update
DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends \
    mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-webbrowser4.0-cil libgdiplus \
    xvfb xauth openbox xdotool xclip xdg-utils gcc libx11-dev
dotnet build src -o out
dotnet build stubs/phone -o out
dotnet build stubs/mono-webkit -o out
gcc -shared -fPIC -o out/libuser32.so stubs/user32/user32.c -lX11
if [ "${1:-}" = test ]; then
    dotnet build tests -o out
    runner=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
    # Tests save settings: a home of their own keeps the user's.
    export HOME="$(mktemp -d)" MONO_BROWSER_ENGINE=webkit
    xvfb-run -a sh -c "openbox & sleep 1; mono $runner out/Tests.dll -noshadow"
fi
