#!/bin/bash
# Starts JOYConfigSW against the JOY device stand-in (JOYDevice, Modbus slave) over a socat
# pseudo-terminal pair: the program sees /dev/ttyUSB0, the stand-in listens on /tmp/joy-device.
# Usage: stubs/start.sh [REGISTERS_FILE [SLAVE]]   (needs an X display, e.g. xvfb-run -a stubs/start.sh)
# Needs: dotnet SDK, mono, socat, gcc; root (or write access to /dev) for the /dev/ttyUSB0 link.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
root="$(dirname "$here")"
regs="${1:-$here/JOYDevice/registers.csv}"
slave="${2:-1}"

gcc -shared -fPIC -o "$here/modemlines.so" "$here/modemlines.c" -ldl
dotnet build "$here/JOYDevice/JOYDevice.vbproj" -nologo -v q -clp:ErrorsOnly
dotnet build "$root/src/JOYConfigSW.vbproj" -nologo -v q -clp:ErrorsOnly

pids=()
cleanup() { for p in "${pids[@]}"; do kill "$p" 2>/dev/null || true; done; }
trap cleanup EXIT
trap 'exit 130' INT TERM

socat pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link=/tmp/joy-device &
pids+=($!)
for i in $(seq 50); do [ -e /dev/ttyUSB0 ] && [ -e /tmp/joy-device ] && break; sleep 0.1; done
[ -e /tmp/joy-device ] || { echo "socat did not make the serial line" >&2; exit 1; }

LD_PRELOAD="$here/modemlines.so" mono "$here/JOYDevice/bin/Debug/net48/JOYDevice.exe" /tmp/joy-device "$slave" "$regs" &
pids+=($!)
sleep 1

cd "$root"
set +e
MONO_IOMAP=all LD_PRELOAD="$here/modemlines.so" mono src/bin/Debug/net48/JOYConfigSW.exe
rc=$?
exit $rc
