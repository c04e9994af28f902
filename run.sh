#!/usr/bin/env bash
# Starts Wireless Wizard off Windows: builds it if needed, starts the web stand-in and points the
# program at it, and runs it under Mono (under xvfb-run when there is no display). Run it through
# ../shared/isolated so that nothing it pings or fetches leaves this machine:
#   ../shared/isolated ./run.sh
set -euo pipefail
cd "$(dirname "$0")"
bin=002_WirelessWizard/src/bin/Debug/net48
[ -f "$bin/WirelessWizard.exe" ] || dotnet build 002_WirelessWizard/src/WirelessWizard.vbproj -nologo -v q -clp:ErrorsOnly
[ -f stubs/UpdateInstaller/bin/Debug/net48/update.exe ] || dotnet build stubs/UpdateInstaller/UpdateInstaller.vbproj -nologo -v q -clp:ErrorsOnly
# Settings, the registry file and the trusted CA live in a home of the program's own.
export HOME="${WW_HOME:-$PWD/.run-home}"
mkdir -p "$HOME"
source stubs/web/start.sh "$HOME/web"
export MONO_IOMAP=all
export PATH="$PWD/$bin/system32:$PATH"
# The program's own restarts (Restart, the network profile update, the watchdog) start a new
# WirelessWizard.exe that inherits its output: cat ends, and run.sh with the web stand-in, the
# display and the namespace, once the last of them has exited.
run=(bash -c 'set -o pipefail; "$@" | cat' run mono "$bin/WirelessWizard.exe" "$@")
# -noreset: a display that resets when the last program leaves drops the restarted one while it
# connects.
if [ -z "${DISPLAY:-}" ]; then run=(xvfb-run -a -s "-screen 0 1024x768x24 -noreset" "${run[@]}"); fi
"${run[@]}"
