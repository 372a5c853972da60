#!/usr/bin/env bash
# Runs a program against the stand-ins (the tool on a serial line, the Windows DLLs):
#   stubs/run.sh PROGRAM.exe [args]    runs "mono PROGRAM.exe args"
#   stubs/run.sh -- COMMAND [args]     runs COMMAND as given (e.g. mono xunit.console.exe ...)
# It builds the native stand-in library (gcc) and the tool stand-in (dotnet) when their sources
# changed, starts the tool stand-in with socat on a pseudo-terminal linked at $TOOL_PORT (default
# /tmp/calsafen-tool, the PortName of App.config), runs the program with the native stand-ins
# loaded and MONO_IOMAP=all (under xvfb-run -a when DISPLAY is unset), and ends what it started.
# Environment: TOOL_PORT; TOOL_STANDIN_CONTROL, the stand-in's control file (cleared at start;
# default /tmp/tool-standin.control, or $TOOL_PORT.control when TOOL_PORT is given, so that runs on
# other ports do not share it); TOOL_STANDIN_LOG, its log (/tmp/tool-standin.log or $TOOL_PORT.log).
set -u
here=$(cd "$(dirname "$0")" && pwd)
if [ $# -eq 0 ] || [ "$1" = "--" -a $# -eq 1 ]; then
  echo "usage: $0 PROGRAM.exe [args] | $0 -- COMMAND [args]" >&2
  exit 2
fi
if [ "$1" = "--" ]; then shift; cmd=("$@"); else cmd=(mono "$@"); fi
if [ -n "${TOOL_PORT:-}" ]; then
  export TOOL_STANDIN_CONTROL=${TOOL_STANDIN_CONTROL:-$TOOL_PORT.control}
  log=${TOOL_STANDIN_LOG:-$TOOL_PORT.log}
else
  export TOOL_PORT=/tmp/calsafen-tool
  export TOOL_STANDIN_CONTROL=${TOOL_STANDIN_CONTROL:-/tmp/tool-standin.control}
  log=${TOOL_STANDIN_LOG:-/tmp/tool-standin.log}
fi

# Build (one build at a time).
exec 8>/tmp/tool-standin-build.lock
flock 8
native=$here/native
if [ ! -f "$native/libwinstubs.so" ] || [ "$native/winstubs.c" -nt "$native/libwinstubs.so" ]; then
  gcc -shared -fPIC -O2 -o "$native/libwinstubs.so" "$native/winstubs.c" -ldl || exit 1
  cp "$native/libwinstubs.so" "$native/libuser32.dll.so" || exit 1
fi
standin=$here/ToolStandIn
exe=$standin/bin/ToolStandIn.exe
if [ ! -f "$exe" ] || [ -n "$(find "$standin" -maxdepth 1 \( -name '*.vb' -o -name '*.vbproj' \) -newer "$exe")" ]; then
  dotnet build "$standin/ToolStandIn.vbproj" -nologo -v q -o "$standin/bin" >&2 || exit 1
  touch "$exe"
fi
exec 8>&-

# One run per port at a time: a second socat would take over the link.
exec 9>"$TOOL_PORT.lock"
flock 9
rm -f "$TOOL_STANDIN_CONTROL" "$TOOL_PORT"
touch "$log"
logsize=$(stat -c %s "$log")
setsid socat pty,raw,echo=0,link="$TOOL_PORT" EXEC:"mono $exe $standin/tool-memory.txt" 2>>"$log" 9>&- &
socat_pid=$!
trap 'kill -TERM -- -$socat_pid 2>/dev/null; wait $socat_pid 2>/dev/null; rm -f "$TOOL_PORT"' EXIT
for _ in $(seq 200); do
  [ -e "$TOOL_PORT" ] && tail -c +$((logsize + 1)) "$log" | grep -q "ToolStandIn: ready" && break
  sleep 0.05
done
[ -e "$TOOL_PORT" ] || { echo "$0: the tool stand-in did not start (see $log)" >&2; exit 1; }

# Stands in for the installer, which creates CalsaFen's config folder (SaveApp.ini, Change Software
# Version) under the application-data folder; the program only names it.
if [ "${cmd[0]}" = mono ] && [ "$(basename "${cmd[1]:-}")" = CalsaFen.exe ]; then
  mkdir -p "${XDG_CONFIG_HOME:-$HOME/.config}/Ralsanex Corporation/CalsaFen/config"
fi

export LD_PRELOAD=$native/libwinstubs.so${LD_PRELOAD:+:$LD_PRELOAD}
export LD_LIBRARY_PATH=$native${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  "${cmd[@]}" 9>&-
else
  xvfb-run -a "${cmd[@]}" 9>&-
fi
exit $?
