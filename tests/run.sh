#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, makes the test database alretor_test from
# src/Schema.sql, runs the tests under Xvfb and Mono, and prints "N passed, N failed" last.
set -euo pipefail
cd "$(dirname "$0")/.."
export PGPASSWORD=alretor
psql -h 127.0.0.1 -U alretor -d postgres -q -c 'drop database if exists alretor_test' -c 'create database alretor_test'
psql -h 127.0.0.1 -U alretor -d alretor_test -q -v ON_ERROR_STOP=1 -f src/Schema.sql
dotnet build Alretor.slnx -nologo -v q
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
set +e
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Debug/net48/Alretor.Tests.dll -parallel none | tee /tmp/alretor-tests.log
code=${PIPESTATUS[0]}
set -e
awk '/Total: /{gsub(/,/,""); for(i=1;i<=NF;i++){v[$i]=$(i+1)}; print v["Total:"]-v["Failed:"]-v["Skipped:"]-v["Errors:"] " passed, " v["Failed:"]+v["Errors:"] " failed"}' /tmp/alretor-tests.log | tail -1
exit $code
