#!/bin/sh
# Builds the stand-ins, the programs and the tests, then runs the tests under Mono inside Xvfb.
# Ends with the line 'N passed, N failed'; exits non-zero when the build or a test fails.
set -e
cd "$(dirname "$0")"
dotnet build Telum2011.sln -nologo -v q -clp:ErrorsOnly
app="$PWD/app"
# Printing: the CUPS scheduler, with cups-pdf's printer PDF as the default (each page goes to ~/PDF).
if command -v cupsd >/dev/null; then
  lpstat -r | grep -q "is running" || { cupsd; sleep 1; }
  lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
  lpadmin -d PDF
fi
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
mkdir -p testresults
run_tests() {
  rm -f testresults/results.xml
  rc=0
  PATH="$app/stubs:$PATH" MONO_IOMAP=all MONO_HELP_VIEWER="$app/stubs/helpviewer" \
    xvfb-run -a mono "$runner" tests/bin/Debug/Telum.Tests.dll -parallel none -noshadow -xml testresults/results.xml "$@" || rc=$?
}
run_tests "$@"
# Mono itself (not a test) now and then aborts with a native crash before the results are written: run once more.
if [ $rc -ge 128 ] && [ ! -s testresults/results.xml ]; then
  echo "Mono ended with signal $((rc - 128)) before the results were written; running the tests again."
  run_tests "$@"
fi
passed=$(grep -o 'passed="[0-9]*"' testresults/results.xml | head -1 | tr -dc 0-9)
failed=$(grep -o 'failed="[0-9]*"' testresults/results.xml | head -1 | tr -dc 0-9)
echo "${passed:-0} passed, ${failed:-0} failed"
exit $rc
