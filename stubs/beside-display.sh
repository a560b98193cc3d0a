#!/usr/bin/env bash
# Runs a command beside the display stand-in (stubs/Display): serial port "Com3" in the working
# directory is a pseudo-terminal whose far end is the stand-in. Usage: stubs/beside-display.sh COMMAND...
set -u
display="$(cd "$(dirname "$0")" && pwd)/Display/bin/Debug/net48/Display.exe"
dotnet build "$(dirname "$0")/Display" -nologo -v q >&2 || exit 1
# Mono 6.8 cannot set DTR on a pseudo-terminal; this skips that one call (see ../shared/PLATFORM.md).
MONO_CONFIG=$(mktemp)
export MONO_CONFIG
sed 's#^<configuration>#&<dllmap dll="MonoPosixHelper"><dllentry dll="libc.so.6" name="set_signal" target="getpid"/></dllmap>#' /etc/mono/config >"$MONO_CONFIG"
socat pty,link=Com3,raw,echo=0,ignoreeof EXEC:"mono $display" &
socat_pid=$!
for _ in $(seq 100); do [ -e Com3 ] && break; sleep 0.1; done
"$@"
rc=$?
kill "$socat_pid"
wait "$socat_pid" 2>/dev/null
rm -f "$MONO_CONFIG"
exit $rc
