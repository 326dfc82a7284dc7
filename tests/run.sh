#!/usr/bin/env bash
# Builds and runs all tests, after starting the FTP and Firebird servers of stubs/.
set -e
cd "$(dirname "$0")/.."
bash stubs/ftp.sh
bash stubs/firebird.sh
dotnet build tests/zalrelio.Tests -nologo -v q
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
cd tests/zalrelio.Tests/bin/Debug/net48
set +e
PATH="$OLDPWD/stubs:$PATH" MONO_IOMAP=all xvfb-run -a mono "$runner" zalrelio.Tests.dll -noshadow | tee /tmp/zalrelio-tests.log
rc=${PIPESTATUS[0]}
awk '/Total: /{gsub(",","");print $3-$5-$7-$9 " passed, " $7+$5 " failed"}' /tmp/zalrelio-tests.log
exit $rc
