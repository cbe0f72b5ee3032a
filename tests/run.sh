#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, makes the test database alretor_test from
# src/Schema.sql (ALRETOR_TEST_DB names another one), runs the tests under Xvfb and Mono, and
# prints "N passed, N failed" last.
set -euo pipefail
cd "$(dirname "$0")/.."
export PGPASSWORD=alretor
db=${ALRETOR_TEST_DB:-alretor_test}
psql -h 127.0.0.1 -U alretor -d postgres -q -c "drop database if exists $db" -c "create database $db"
psql -h 127.0.0.1 -U alretor -d "$db" -q -v ON_ERROR_STOP=1 -f src/Schema.sql
dotnet build Alretor.slnx -nologo -v q -clp:ErrorsOnly
sed -i "s/Database=[a-z_0-9]*/Database=$db/" tests/bin/Debug/net48/Alretor.Tests.dll.config
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
set +e
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Debug/net48/Alretor.Tests.dll -parallel none | tee tests/bin/tests.log
code=${PIPESTATUS[0]}
set -e
awk '/Total: /{gsub(/,/,""); for(i=1;i<=NF;i++){v[$i]=$(i+1)}; print v["Total:"]-v["Failed:"]-v["Skipped:"]-v["Errors:"] " passed, " v["Failed:"]+v["Errors:"] " failed"}' tests/bin/tests.log | tail -1
exit $code
