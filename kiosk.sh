#!/bin/sh
# Builds and runs the launcher under Mono with the stand-ins of stubs/ (see README.md):
#   ./kiosk.sh test                              build everything and run all tests
#   ./kiosk.sh setup PASSWORD [Name=Value ...]   initial-setup stand-in (writes the settings key)
#   ./kiosk.sh start [/d|/c]                     start the launcher
#   ./kiosk.sh example CALL                      run the library example (the kiosk application's side)
# Missing Debian packages are installed first. Without $DISPLAY the programs get an Xvfb of their own.
set -e
cd "$(dirname "$0")"
missing=
for p in mono-complete xvfb xauth libgdiplus fonts-ipafont-gothic gcc pkg-config xdotool; do
    dpkg -s "$p" >/dev/null 2>&1 || missing="$missing $p"
done
if [ -n "$missing" ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi
export MONO_IOMAP=all PATH="$PWD/stubs:$PATH"
export LD_LIBRARY_PATH="$PWD/stubs/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
build=$(dotnet build KIOSKToolkit.slnx -nologo -v q 2>&1) || { echo "$build"; exit 1; }
x() {
    if [ -n "$DISPLAY" ]; then "$@"; else xvfb-run -a -s "-screen 0 1024x768x24" "$@"; fi
}
command=$1
[ $# -gt 0 ] && shift
case "$command" in
    test) x env HOME="$(mktemp -d)" DOTNET_CLI_HOME="$HOME" NUGET_PACKAGES="${NUGET_PACKAGES:-$HOME/.nuget/packages}" \
              dotnet test KIOSKToolkit.slnx --no-build -nologo "$@" ;;
    setup) mono stubs/bin/KIOSKSetup.exe "$@" ;;
    start) x mono 001_dalridexKIOSKToolkitStarter/src/bin/Debug/net48/dalridexKIOSKToolkitStarter.exe "$@" ;;
    example) x mono examples/KIOSKExample/bin/Debug/net48/KIOSKExample.exe "$@" ;;
    *) sed -n '3,6p' "$0" >&2; exit 2 ;;
esac
