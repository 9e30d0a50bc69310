#!/bin/sh
# Runs the program against the relay stand-in on a pty pair: builds the pty shim (and the
# stand-in) if missing, starts socat and the stand-in, runs the program, and stops socat and
# the stand-in when the program exits. The program's port is /tmp/ttyRelay, relay address 1.
# Usage: stubs/run-with-relay.sh [MODEL or sample file]   (default MK2200L; models are the
#        names in stubs/Relay/samples: MK2200L X30 X20 X10 MerCsELR)
# Environment: ALVAREX_EXE (the program, default AlvaRex/src/bin/Debug/net48/AlvaRex.exe),
#              RELAY_ARGS (e.g. "--verbose --dump /tmp/relaymem.txt").
set -e
cd "$(dirname "$0")/.."
sample=${1:-MK2200L}
[ -f "$sample" ] || sample=stubs/Relay/samples/$sample.txt
exe=${ALVAREX_EXE:-AlvaRex/src/bin/Debug/net48/AlvaRex.exe}
relay=stubs/Relay/bin/Debug/net48/Relay.exe
[ -f stubs/ptyshim.so ] || gcc -shared -fPIC -o stubs/ptyshim.so stubs/ptyshim.c -ldl
[ -f "$relay" ] || dotnet build stubs/Relay/Relay.csproj -v q -nologo
rm -f /tmp/ttyRelay /tmp/ttyRelayDev
socat pty,link=/tmp/ttyRelay,raw,echo=0 pty,link=/tmp/ttyRelayDev,raw,echo=0 &
socat_pid=$!
trap 'kill $relay_pid $socat_pid 2>/dev/null || true' EXIT
trap 'exit 130' INT TERM
for i in 1 2 3 4 5 6 7 8 9 10; do [ -e /tmp/ttyRelayDev ] && break; sleep 0.2; done
mono "$relay" "$sample" $RELAY_ARGS &
relay_pid=$!
sleep 1
MONO_IOMAP=all LD_PRELOAD=$PWD/stubs/ptyshim.so mono "$exe"
