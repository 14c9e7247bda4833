#!/usr/bin/env bash
# Starts or stops the device stand-in. socat makes a pty pair whose program side is linked as
# $PICCOM_PORT (default /dev/ttyUSB0), so that the program lists it as a serial port, and joins
# it to Geraet.exe, which answers on its standard input and output. ../pty/modemleitungen.so,
# preloaded into PIC-Com, lets Mono's SerialPort open a pty.
#   geraet.sh start <Datensatz.jsc> <InitResponse> [Speicherabbild]
#   geraet.sh stop
set -e
hier=$(cd "$(dirname "$0")" && pwd)
port=${PICCOM_PORT:-/dev/ttyUSB0}
lauf=${TMPDIR:-/tmp}/piccom-geraet
case "$1" in
start)
  "$0" stop
  mkdir -p "$lauf"
  [ -f "$hier/bin/Debug/net48/Geraet.exe" ] || dotnet build "$hier" -v q >/dev/null
  [ -f "$hier/../pty/modemleitungen.so" ] || gcc -shared -fPIC -o "$hier/../pty/modemleitungen.so" "$hier/../pty/modemleitungen.c" -ldl
  socat pty,raw,echo=0,link="$port" EXEC:"mono $hier/bin/Debug/net48/Geraet.exe $2 $3${4:+ $4}" &
  echo $! > "$lauf/socat.pid"
  for i in $(seq 50); do [ -e "$port" ] && break; sleep 0.1; done
  ;;
stop)
  [ -f "$lauf/socat.pid" ] && kill "$(cat "$lauf/socat.pid")" 2>/dev/null || true
  rm -f "$lauf/socat.pid"
  for i in $(seq 30); do [ -e "$port" ] || break; sleep 0.1; done
  ;;
esac
