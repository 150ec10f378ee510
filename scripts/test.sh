#!/usr/bin/env bash
# 必要なものを入れ、全体をビルドし、全テストを Mono (Xvfb) 上で実行します。
set -e
cd "$(dirname "$0")/.."
scripts/setup.sh
dotnet build GalveTor.slnx -nologo -v q -clp:NoSummary
export MONO_IOMAP=all
runner=$(ls ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
dlls=$(ls tests/*/bin/Debug/*.Tests.dll)
mkdir -p tests/TestResults
xvfb-run -a mono "$runner" $dlls --noheader --work=tests/TestResults "$@"
