#!/usr/bin/env bash
# Builds everything and runs the tests. The tests ping and fetch, so where ../shared/isolated is
# there (as root) they run inside its network namespace, with the web stand-in beside them, and
# under xvfb-run when there is no display.
set -euo pipefail
cd "$(dirname "$0")"
if [ "${1:-}" != "--inside" ]; then
  dotnet build WirelessWizard.sln -nologo -v q -clp:ErrorsOnly
  if [ -x ../shared/isolated ] && [ "$(id -u)" = 0 ]; then
    exec ../shared/isolated bash "$PWD/test.sh" --inside
  fi
fi
export MONO_IOMAP=all
# A scratch home for the settings and the registry file; the web stand-in serves what the tests
# put in WEB_DATA.
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: *//')
export HOME=$(mktemp -d)
export WEB_DATA="$HOME/web-data"
mkdir -p "$WEB_DATA"
source stubs/web/start.sh "$HOME/web"
bin=tests/WirelessWizard.Tests/bin/Debug/net48
# The runner goes beside the tests, so that My.Application.Info.DirectoryPath is the program's folder.
cp "$packages"/xunit.runner.console/2.9.3/tools/net48/* "$bin/"
export PATH="$PWD/$bin/system32:$PATH"
run=(mono "$bin/xunit.console.exe" "$bin/WirelessWizard.Tests.exe" -parallel none -noshadow -xml /tmp/wirelesswizard-tests.xml)
# -noreset: a display that resets when its last client (a child program) leaves drops a client
# that is still connecting, and every window test after it fails with "Could not open display".
if [ -z "${DISPLAY:-}" ]; then run=(xvfb-run -a -s "-screen 0 1024x768x24 -noreset" "${run[@]}"); fi
status=0
"${run[@]}" || status=$?
# The closing line CI reads.
python3 -c "
import xml.etree.ElementTree as E; a=E.parse('/tmp/wirelesswizard-tests.xml').getroot().find('assembly')
print(f\"{int(a.get('passed'))} passed, {int(a.get('failed'))+int(a.get('errors', 0))} failed, {a.get('skipped')} skipped\")"
exit $status
