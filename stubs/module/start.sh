#!/bin/bash
# start.sh - starts the stand-in for the CL28 data-logger module (the module is a device and is
# not rebuilt): socat makes a pseudo-terminal pair, ModuleEmulator (run with mono) plays the
# module on one end, and the other end is registered in Mono's registry as the module's USB
# serial port. Prints that program-side port path (/tmp/cl28/ttyCL28) on stdout.
#
#   stubs/module/start.sh          start it (stops an earlier run first)
#   stubs/module/start.sh stop     stop it
#
# Installs nothing. Needs the Debian packages mono-complete, socat and gcc (xvfb and xauth for
# the program itself), the .NET SDK (dotnet), and root (Mono's machine registry is
# /etc/mono/registry). Run the program with LD_PRELOAD=<this folder>/libptyioctl.so so that
# Mono's SerialPort can open the pty. Emulator log: /tmp/cl28/module.log; its flash (register
# map saved by WS+SVCFG): /tmp/cl28/flash.bin, delete it to get the initial registers back.
set -eu

HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
RUN=/tmp/cl28
PORT=$RUN/ttyCL28
MODULE_PTY=$RUN/ttyModule
EXE=$HERE/bin/Debug/net48/ModuleEmulator.exe

# Stops the process in $RUN/<name>.pid if it is still the one started here.
stop_one() {
    local file=$RUN/$1.pid pid
    [ -f "$file" ] || return 0
    pid=$(cat "$file")
    if grep -qa "$2" "/proc/$pid/cmdline" 2>/dev/null; then
        kill "$pid" 2>/dev/null || true
        for _ in $(seq 50); do kill -0 "$pid" 2>/dev/null || break; sleep 0.1; done
        kill -9 "$pid" 2>/dev/null || true
    fi
    rm -f "$file"
}

stop_all() {
    stop_one module ModuleEmulator.exe
    stop_one socat socat
}

if [ "${1:-}" = stop ]; then
    stop_all
    exit 0
fi

mkdir -p "$RUN"

# Build what is missing or older than its sources.
if [ ! -f "$HERE/libptyioctl.so" ] || [ "$HERE/ptyioctl.c" -nt "$HERE/libptyioctl.so" ]; then
    gcc -shared -fPIC -O2 -o "$HERE/libptyioctl.so" "$HERE/ptyioctl.c" -ldl
fi
if [ ! -f "$EXE" ] || [ -n "$(find "$HERE" -maxdepth 1 \( -name '*.vb' -o -name '*.vbproj' \) -newer "$EXE")" ]; then
    if ! dotnet build "$HERE/ModuleEmulator.vbproj" -nologo > "$RUN/build.log" 2>&1; then
        cat "$RUN/build.log" >&2
        exit 1
    fi
    touch "$EXE"
fi

stop_all
rm -f "$PORT" "$MODULE_PTY"

socat "pty,link=$PORT,raw,echo=0" "pty,link=$MODULE_PTY,raw,echo=0" > "$RUN/socat.log" 2>&1 < /dev/null &
echo $! > "$RUN/socat.pid"
for _ in $(seq 100); do
    [ -e "$PORT" ] && [ -e "$MODULE_PTY" ] && break
    sleep 0.1
done
if [ ! -e "$PORT" ] || [ ! -e "$MODULE_PTY" ]; then
    echo "socat did not make the pty pair:" >&2
    cat "$RUN/socat.log" >&2
    exit 1
fi

mono "$EXE" "$MODULE_PTY" "$PORT" "$RUN/flash.bin" > "$RUN/module.log" 2>&1 < /dev/null &
echo $! > "$RUN/module.pid"
for _ in $(seq 300); do
    grep -q '^READY' "$RUN/module.log" && break
    if ! kill -0 "$(cat "$RUN/module.pid")" 2>/dev/null; then break; fi
    sleep 0.1
done
if ! grep -q '^READY' "$RUN/module.log"; then
    echo "the module emulator did not start:" >&2
    cat "$RUN/module.log" >&2
    stop_all
    exit 1
fi

echo "$PORT"
