#!/usr/bin/env bash
# Startet PIC-Com unter Mono. Baut Programm und Attrappen, legt die Geräteliste und die Vorlagen
# wie ein Installer in den Data-Ordner des Benutzers, registriert wie ein Mailprogramm einen
# mailto-Handler (Attrappe), startet die Geräte-Attrappe an /dev/ttyUSB0 und, ohne Bildschirm,
# Xvfb. Die Argumente gehen an das Programm, z. B. der Pfad einer .jsc-Datei. Arbeitsverzeichnis
# ist der Programmordner; dort steht c:/temp, wohin das Programm die Mailkopien schreibt.
set -e
wurzel=$(cd "$(dirname "$0")" && pwd)
bin="$wurzel/src/bin/Debug/net48"
dotnet build "$wurzel/src" -v q -nologo >/dev/null
daten="${XDG_DATA_HOME:-$HOME/.local/share}/PIC-Com/PIC-Com/2.1.0.0/Data"
mkdir -p "$daten" "$HOME/Desktop"
cp "$wurzel"/src/Data/* "$daten/"
export MONO_IOMAP=all
mono "$bin/MailSendAttachCmd.exe" /registrieren >/dev/null
bash "$wurzel/stubs/Geraet/geraet.sh" start "$wurzel/src/Data/Vorlage_PL12.jsc" 65
trap 'bash "$wurzel/stubs/Geraet/geraet.sh" stop' EXIT
if [ -z "${DISPLAY:-}" ]; then
  n=99
  while [ -e /tmp/.X$n-lock ]; do n=$((n + 1)); done
  Xvfb :$n -screen 0 1280x1024x24 >/dev/null 2>&1 &
  trap 'kill $!; bash "$wurzel/stubs/Geraet/geraet.sh" stop' EXIT
  export DISPLAY=:$n
  for i in $(seq 50); do [ -e /tmp/.X$n-lock ] && [ -e /tmp/.X11-unix/X$n ] && break; sleep 0.2; done
fi
argumente=()
for a in "$@"; do [ -e "$a" ] && a=$(realpath "$a"); argumente+=("$a"); done
cd "$bin"
mkdir -p "c:/temp"
LD_PRELOAD="$wurzel/stubs/pty/modemleitungen.so" mono PIC-Com.exe "${argumente[@]}"
