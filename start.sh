#!/usr/bin/env bash
# Builds TweakGUI and the stand-ins (stubs/), then starts the program with its arguments, such as
# /lang=DE or /design, in the current folder; under Xvfb when no display is set.
set -eu
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/src/TweakGUI.vbproj" -v q -nologo >/dev/null
source "$root/stubs/standins.sh" "${TWEAKGUI_STANDINS:-$root/.standins}"
echo "stand-ins in $(dirname "$USER32_WINDOWS"); open a client window with:"
echo "  USER32_WINDOWS=$USER32_WINDOWS $root/stubs/client-session.sh"
exe="$root/src/bin/Debug/net48/TweakGUI.exe"
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a -s "-screen 0 1024x768x24" mono "$exe" "$@"
fi
exec mono "$exe" "$@"
