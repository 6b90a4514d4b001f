#!/bin/bash
# Builds ARES.exe and the stand-in for its four services (stubs/AresStub), starts the stand-in and
# an X display when they are not running, and, given a request file, runs ARES.exe on it as the
# accounting program does: the file goes beside ARES.exe, and the .OUT answer is printed.
#   bash run.sh GET_FIRM.IN | VER_DIC.IN | X.IN      (X.IN starts ARES.exe with the argument X)
set -e
req=${1:+$(realpath "$1")}
cd "$(dirname "$0")"
export MONO_IOMAP=all DISPLAY=${DISPLAY:-:99}
dotnet build -v q -nologo src/ARES.vbproj >/tmp/build.log || { cat /tmp/build.log; exit 1; }
dotnet build -v q -nologo -c Release stubs/AresStub/AresStub.vbproj >/tmp/build.log || { cat /tmp/build.log; exit 1; }
xdpyinfo >/dev/null 2>&1 || { Xvfb "$DISPLAY" -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 2; }
if ! (exec 3<>/dev/tcp/127.0.0.1/18751) 2>/dev/null; then
  (cd stubs/AresStub/bin/Release/net48 && exec mono AresStub.exe >/tmp/AresStub.log 2>&1 </dev/null) &
  for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/18751) 2>/dev/null && break; sleep 0.2; done
fi
[ -n "$req" ] || exit 0
exe=src/bin/Debug/net48
cp stubs/ARES.exe.config "$exe/ARES.exe.config"
name=$(basename "$req"); name=${name%.*}
rm -f "$exe"/*.IN "$exe/$name.OUT"
cp "$req" "$exe/$name.IN"
case "$name" in GET_FIRM|VER_DIC) arg= ;; *) arg=$name ;; esac
(cd "$exe" && mono ARES.exe $arg)
if [ -f "$exe/$name.OUT" ]; then
  iconv -f "$([ "$name" = VER_DIC ] && echo UTF-8 || echo CP852)" -t UTF-8 "$exe/$name.OUT"
fi
