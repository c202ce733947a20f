#!/usr/bin/env bash
# Starts the server stand-ins program (stubs/servidores, Servidores.exe) in the background: the S3
# storage, the establishment service, the guest register, TicketBAI, the ferry service and the
# payment page on 127.0.0.1:9200-9210, as the program's settings name them by default.
# A second call finds it answering and leaves it running. Its output goes to
# stubs/servidores/bin/servidores.log.
set -euo pipefail
SERVIDORES="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)/servidores"
answers() { (exec 3<>/dev/tcp/127.0.0.1/9200) 2>/dev/null; }
if ! answers; then
    out=$(dotnet build "$SERVIDORES/Servidores.vbproj" -nologo -v q 2>&1) || { echo "$out"; exit 1; }
    setsid nohup mono "$SERVIDORES/bin/Debug/net48/Servidores.exe" </dev/null >"$SERVIDORES/bin/servidores.log" 2>&1 &
    for _ in $(seq 1 40); do answers && break; sleep 0.5; done
    answers || { echo "The stand-ins did not start"; cat "$SERVIDORES/bin/servidores.log"; exit 1; }
fi
echo "Stand-ins ready: 127.0.0.1:9200-9203, 9210"
