#!/bin/bash
# Builds the solution and runs the tests under Mono, on Xvfb where there is no display.
set -e
cd "$(dirname "$0")/.."
dotnet build EstateCard.sln -nologo -v q
out=tests/EstateCard.Tests/bin/Debug
packages=$(dotnet nuget locals global-packages -l | sed 's/^[^:]*: //')
# The runner is copied beside the program, so that Application.StartupPath is the output folder.
# The links through which the update checkers find the data files (see src/EstateCard.vbproj).
cp -P src/bin/Debug/data* "$out/"
cp "$packages"/xunit.runner.console/2.9.3/tools/net48/* "$out/"
# The export tests talk to the local servers of stubs/servers.
bash stubs/servers/start.sh
cleanup="bash stubs/servers/stop.sh"
if [ -z "$DISPLAY" ]; then
  Xvfb :90 -screen 0 1400x1000x24 >/dev/null 2>&1 &
  cleanup="$cleanup; kill $!"
  export DISPLAY=:90
  sleep 1
fi
trap "cd '$PWD'; $cleanup" EXIT
cd "$out"
set +e
# Mono's file dialogs remember their last folder in ~/.mono; a folder since deleted leaves them unable
# to open a typed path. The runner gets an empty home, as on a new machine.
LANG=ru_RU.UTF-8 MONO_IOMAP=all HOME=$(mktemp -d) timeout 900 mono xunit.console.exe EstateCard.Tests.dll -parallel none "$@" 2>&1 | tee /tmp/estatecard-tests.log
rc=${PIPESTATUS[0]}
# Mono may crash or hang while finalizing fonts at exit, after the runner has printed its summary:
# such a run counts by its summary.
if [ $rc -ne 0 ] && grep -qE "Total: [1-9][0-9]*, Errors: 0, Failed: 0" /tmp/estatecard-tests.log \
   && ! grep -q "\[FAIL\]" /tmp/estatecard-tests.log; then
  echo "mono exited with $rc after every test passed"
  rc=0
fi
exit $rc
