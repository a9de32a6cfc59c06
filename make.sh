#!/usr/bin/env bash
# ./make.sh test   installs what is missing, builds YARCGUI with its stand-ins, runs the tests
# ./make.sh start  builds and starts YARCGUI (under Xvfb where there is no display)
# Both set up a PDF printer where there is no printer.
set -eo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1

pakete="mono-complete xvfb x11-utils xdg-utils mousepad gcc cups printer-driver-cups-pdf"
fehlt=$(for p in $pakete; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$fehlt" ]; then
  apt-get update -q && DEBIAN_FRONTEND=noninteractive apt-get install -y -q $fehlt
fi

dotnet build src/YARCGUI.vbproj -c Release -o build -v q -nologo
dotnet build stubs/robocopy/robocopy.vbproj -c Release -o build/robocopy -v q -nologo
gcc -shared -fPIC -O2 -o build/libyarcgui_stubs.so stubs/native/yarcgui_stubs.c

# Without a display, Xvfb serves one.
anzeige() {
  if [ -z "$DISPLAY" ] || ! xdpyinfo >/dev/null 2>&1; then
    export DISPLAY=:97
    pgrep -f "Xvfb :97" >/dev/null || { Xvfb :97 -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 2; }
  fi
}

# The printer's stand-in: where no default printer is named, a CUPS queue that prints to PDF
# files (cups-pdf puts them into ~/PDF of the printing user).
drucker() {
  lpstat -d 2>/dev/null | grep -q "destination:" && return
  pgrep -x cupsd >/dev/null || cupsd
  for i in $(seq 20); do lpstat -r | grep -q "is running" && break; sleep 0.5; done
  lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E
  lpadmin -d PDF
}

case "$1" in
  test)
    dotnet build tests/YARCGUI.Tests.vbproj -c Release -o build-tests -v q -nologo
    cp -r build/libyarcgui_stubs.so build/robocopy build-tests/
    rm -rf build-tests/Konf build-tests/Logs build-tests/Ausg
    drucker
    anzeige
    mono build-tests/xunit.console.exe build-tests/YARCGUI.Tests.dll -noappdomain -parallel none | tee build-tests/ausgabe.txt
    ;;
  start)
    drucker
    anzeige
    exec mono build/YARCGUI.exe
    ;;
  *) echo "usage: ./make.sh test|start"; exit 2 ;;
esac
