#!/bin/bash
# Builds every part and runs both programs' tests on Mono under Xvfb.
set -e
cd "$(dirname "$0")"
dotnet build DocumentManagementSample.slnx
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1280x1024x24" bash -c '
  status=0
  for t in tests/DocumentManagementSample.Tests/bin/Debug/net48/DocumentManagementSample.Tests.dll \
           tests/DocumentManagementSamplePro.Tests/bin/AnyCPU/Debug/net48/DocumentManagementSamplePro.Tests.dll; do
    mono "$(dirname $t)/xunit.console.exe" "$t" -noappdomain -noshadow -xml "$t.xml" || status=1
  done
  exit $status' || failed=1
passed=0; fails=0
for x in tests/*/bin/*/net48/*.Tests.dll.xml tests/*/bin/*/*/net48/*.Tests.dll.xml; do
  [ -f "$x" ] || continue
  p=$(grep -o 'passed="[0-9]*"' "$x" | head -1 | tr -dc 0-9); f=$(grep -o 'failed="[0-9]*"' "$x" | head -1 | tr -dc 0-9)
  passed=$((passed + p)); fails=$((fails + f))
done
echo "$passed passed, $fails failed"
[ -z "$failed" ] && [ "$fails" -eq 0 ]
