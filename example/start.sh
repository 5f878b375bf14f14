#!/usr/bin/env bash
# Builds, readies the local MariaDB with the sample data, and starts the example host under Mono
# (in a virtual display when there is none). The arguments go to the host, for example:
#   bash example/start.sh jinchal doc1 김한의 06 81 81
#   bash example/start.sh order doc1 김한의 06 81 81 01 1 100 11 $(date +%Y%m%d)
set -e
cd "$(dirname "$0")/.."
dotnet build example/qualeVikHost.vbproj -nologo -v q
bash src/cspModCommon/setup-db.sh
mysql < example/sample.sql
export MONO_IOMAP=all
if [ -z "$DISPLAY" ]; then exec xvfb-run -a mono example/bin/Debug/qualeVikHost.exe "$@"; fi
exec mono example/bin/Debug/qualeVikHost.exe "$@"
