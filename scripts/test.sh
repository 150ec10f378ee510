#!/usr/bin/env bash
# 必要なものを入れ、全体をビルドし、全テストを Mono (Xvfb) 上で実行します。
set -e
cd "$(dirname "$0")/.."
scripts/setup.sh
dotnet build GalveTor.slnx -nologo -v q -clp:NoSummary
export MONO_IOMAP=all
runner=$(ls ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
if [ -n "$GT_OUT" ]; then dlls=$(ls "$GT_OUT"/bin/*.Tests/Debug/*.Tests.dll); work="$GT_OUT/TestResults"
else dlls=$(ls tests/*/bin/Debug/*.Tests.dll); work=tests/TestResults; fi
mkdir -p "$work"
xvfb-run -a mono "$runner" $dlls --noheader --work="$work" "$@"
