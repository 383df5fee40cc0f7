#!/bin/bash
# Starts the main program (007 UI.exe) with its stand-ins: the CUPS PDF printer and the stand-in servers of stubs/Servers.
# Usage: ./start.sh [club file]
set -e
cd "$(dirname "$0")"
root=$(pwd)
dotnet build 007_RENDALORTALTETOUI/src/RENDALORTALTETOUI.vbproj -nologo -v q -clp:NoSummary
dotnet build stubs/Servers/Servers.vbproj -nologo -v q -clp:NoSummary
export MONO_IOMAP=all
# printer stand-in
if command -v cupsd >/dev/null; then
  lpstat -r 2>/dev/null | grep -q "is running" || cupsd || true
  for i in $(seq 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
  lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
  lpadmin -d PDF
fi
# stand-in servers on 127.0.0.1:8731-8735
if ! pgrep -f "Servers.exe" >/dev/null; then
  mono stubs/Servers/bin/Debug/Servers.exe "$HOME/.rendalor-standins" > "$HOME/.rendalor-standins.log" 2>&1 &
  sleep 2
fi
file=""
[ -n "$1" ] && file=$(readlink -f "$1")
cd 007_RENDALORTALTETOUI/src/bin/Debug
if [ -n "$DISPLAY" ]; then
  exec mono UI.exe $file
else
  exec xvfb-run -a -s "-screen 0 1280x1024x24" mono UI.exe $file
fi
