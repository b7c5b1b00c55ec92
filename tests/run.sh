#!/usr/bin/env bash
# Builds the program, the solver stand-in and the tests, then runs the tests with mono under Xvfb.
set -e
here=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$here/stubs/solver/Wguide13.vbproj" -c Release -v q -nologo -clp:ErrorsOnly
dotnet build "$here/tests/Waveguide3.Tests.vbproj" -v q -nologo -clp:ErrorsOnly
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
set +e
# A home and temp folder of the run's own: the install folders of the tests go there, and Mono's
# file dialogs keep their last folder in ~/.mono, which breaks them once that folder is gone.
work=$(mktemp -d)
HOME=$work TMPDIR=$work MONO_IOMAP=all timeout 1200 xvfb-run -a -s "-screen 0 1400x1000x24" mono "$runner" \
  "$here/tests/bin/Debug/net48/Waveguide3.Tests.dll" -parallel none -noshadow "$@" | tee /tmp/wg3-tests.log
rc=${PIPESTATUS[0]}
rm -rf "$work"
# The closing line in plain form: "N passed, N failed".
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/wg3-tests.log |
  awk '{print $1-$2-$3-$4 " passed, " $2+$3 " failed"}'
exit $rc
