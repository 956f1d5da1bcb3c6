#!/usr/bin/env bash
# Starts a program of the suite on this machine, under Mono (on the desktop's display, or under Xvfb
# where there is none). It builds what it needs first.
#   ./start.sh client       the data service (started if it is not running) and GALRETIX.exe
#   ./start.sh service      the data service stand-in alone, in the foreground
#   ./start.sh autoupdate   AutoUpdate.exe (reads updatelog.txt beside itself)
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all DOTNET_NOLOGO=1
PORT=8082
build() { dotnet build "$1" -c Release -nologo -v:q -clp:ErrorsOnly >/dev/null; }
up() { (exec 3<>/dev/tcp/127.0.0.1/$PORT) 2>/dev/null; }
gui() {
  if [ -n "$DISPLAY" ]; then mono "$@"
  else xvfb-run -a -s "-screen 0 1280x800x24" sh -c 'mono "$@"; sleep 5' mono "$@"; fi
}
service() {
  build stubs/WebService/WebService.vbproj
  mono stubs/WebService/bin/Release/WebService.exe Url=http://127.0.0.1:$PORT/ "$@"
}
mkdir -p "$HOME/Desktop"   # the client puts its shortcut on the desktop
case "${1:-client}" in
  service) service ;;
  client)
    if ! up; then
      service > stubs/WebService/bin/Release/service.log 2>&1 &
      for i in $(seq 60); do up && break; sleep 1; done
    fi
    build 001_GALRETIX/src/GALRETIX.vbproj
    gui 001_GALRETIX/src/bin/Release/GALRETIX.exe ;;
  autoupdate)
    build 004_AutoUpdate/src/AutoUpdate.vbproj
    gui 004_AutoUpdate/src/bin/Release/AutoUpdate.exe ;;
  *) echo "usage: $0 [client|service|autoupdate]"; exit 2 ;;
esac
