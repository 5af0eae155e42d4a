#!/usr/bin/env bash
# Stand-in for the client's installation-check tool (NwCheckWorkstation.exe). stubs/standins.sh
# copies it to /SAP/SapSetup/setup/NwCheckWorkstation.exe, where the program looks under Mono.
# When started, it appends one line to the file INSTALLCHECK_LOG names: the time and its arguments.
set -eu
: "${INSTALLCHECK_LOG:?set INSTALLCHECK_LOG as stubs/standins.sh does}"
printf '%s\tinstallation check started\t%s\n' "$(date '+%F %T')" "$*" >> "$INSTALLCHECK_LOG"
