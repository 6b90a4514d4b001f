#!/bin/bash
# Builds ARES.exe, the stand-in and the tests, starts the stand-in and an X display (run.sh), and
# runs the tests under Mono with xunit's console runner.
set -e
cd "$(dirname "$0")/.."
export MONO_IOMAP=all DISPLAY=${DISPLAY:-:99}
bash run.sh
dotnet build -v q -nologo tests/ARES.Tests/ARES.Tests.vbproj >/tmp/build.log || { cat /tmp/build.log; exit 1; }
# The runner goes beside the tests, so that the forms that they start find their request files in
# Application.StartupPath, as ARES.exe does beside its own exe.
out=tests/ARES.Tests/bin/Debug/net48
pkgs=$(dotnet nuget locals global-packages -l | sed "s/^global-packages: //")
cp "$pkgs"/xunit.runner.console/2.9.3/tools/net472/* "$out"
set +e
(cd "$out" && mono xunit.console.exe ARES.Tests.dll -parallel none) | tee /tmp/ARES.Tests.log
rc=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/ARES.Tests.log |
  while read -r total errors failed skipped; do
    echo "tests: $((total - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
  done
exit $rc
