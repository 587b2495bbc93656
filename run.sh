#!/bin/sh
# Builds both programs, the tests and the stand-ins in stubs/, starts the update-server
# stand-in, and then:
#   ./run.sh test      runs all tests
#   ./run.sh valvinex  starts ValviNex (the login window)
#   ./run.sh hcupdate  starts the updater HCUpdate beside ValviNex
# Without a DISPLAY it runs under Xvfb. Needs root (port 80 and /etc/hosts for the stand-in).
set -e
cd "$(dirname "$0")"
if [ -z "$DISPLAY" ]; then
    exec xvfb-run -a -s "-screen 0 1280x1024x24" "$0" "$@"
fi
export MONO_IOMAP=all
app=001_ValviNex/src/bin/Debug/net48

dotnet build -nologo -v q tests/ValviNex.Tests/ValviNex.Tests.vbproj
dotnet build -nologo -v q stubs/7z/7z.vbproj
cp stubs/Excel/bin/Debug/net48/Excel.dll "$app/"
stubs/update-server/serve.sh

case "$1" in
    test)
        cd tests/ValviNex.Tests/bin/Debug/net48
        mono ValviNex.Tests.exe ;;
    valvinex)
        cd "$app"
        mono ValviNex.exe ;;
    hcupdate)
        cp 002_HCUpdate/src/bin/Debug/net48/HCUpdate.exe "$app/"
        cd "$app"
        mono HCUpdate.exe ;;
    *)
        echo "usage: $0 test|valvinex|hcupdate" >&2
        exit 2 ;;
esac
