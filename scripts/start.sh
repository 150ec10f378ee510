#!/usr/bin/env bash
# 必要なものを入れ、ビルドして、プログラム（003）を Mono で起動します。画面が無いときは xvfb-run で。
set -e
cd "$(dirname "$0")/.."
scripts/setup.sh
dotnet build GalveTor.slnx -nologo -v q -clp:NoSummary
export MONO_IOMAP=all
if [ -n "$GT_OUT" ]; then exe=$GT_OUT/bin/GalveTorTALRITEC/Debug/GalveTorTALRITEC.exe; else exe=003_GalveTorTALRITEC/src/bin/Debug/GalveTorTALRITEC.exe; fi
# マスタデータの場所（設定 PLCDATA_DIR など）は実行フォルダーからの相対パスです
cd "$(dirname "$exe")"
if [ -n "$DISPLAY" ]; then exec mono GalveTorTALRITEC.exe "$@"; else exec xvfb-run -a mono GalveTorTALRITEC.exe "$@"; fi
