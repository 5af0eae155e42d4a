#!/usr/bin/env bash
# Stand-in for a running front-end client session: while this runs, a window of class
# SAP_FRONTEND_SESSION (or the class given, e.g. SAP_LOGON) is open for the user32 stand-in.
# Uses the same USER32_WINDOWS file as the program (start.sh prints it). Ends on Ctrl+C or kill.
set -eu
class=${1:-SAP_FRONTEND_SESSION}
: "${USER32_WINDOWS:?set USER32_WINDOWS as start.sh does}"
printf '%s\t%s\t%s\n' "$$" "$class" "Client session" >> "$USER32_WINDOWS"
trap 'sed -i "/^$$	/d" "$USER32_WINDOWS"' EXIT
trap 'exit 0' INT TERM
echo "client window $class open (handle $$)"
while :; do sleep 1; done
