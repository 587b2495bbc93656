#!/bin/sh
# Stand-in for the vendor's update server (updates.example and download.example). It fills
# www/down/LORDETECManege/ with the files the programs download (HCUpdate.exe, 7z.exe, 7z.dll and
# the update archive ValviNex.7z, made from the built ValviNex and this folder's HCupFile.xml),
# maps both host names to 127.0.0.1 in /etc/hosts and serves www/ there on port 80 in the
# background. Run it as root after the build.
set -e
here=$(cd "$(dirname "$0")" && pwd)
root=$(cd "$here/../.." && pwd)
dir="$here/www/down/LORDETECManege"
app="$root/001_ValviNex/src/bin/Debug/net48"

cp "$root/002_HCUpdate/src/bin/Debug/net48/HCUpdate.exe" "$root/stubs/7z/bin/Debug/net48/7z.exe" "$root/stubs/7z/7z.dll" "$dir/"
rm -f "$dir/ValviNex.7z"
(cd "$app" && 7z a -bd -y "$dir/ValviNex.7z" ValviNex.exe ValviNex.exe.config ./*.dll ./*.dll.config Invoices.xlsx >/dev/null)
(cd "$dir" && 7z a -bd -y ValviNex.7z HCupFile.xml >/dev/null)

grep -q " updates.example" /etc/hosts || echo "127.0.0.1 updates.example download.example" >> /etc/hosts
pkill -f "http.server 80 --bind 127.0.0.1" || true
nohup python3 -m http.server 80 --bind 127.0.0.1 --directory "$here/www" >/dev/null 2>&1 &
python3 - <<'PY'
import time, urllib.request
for _ in range(100):
    try:
        urllib.request.urlopen("http://updates.example/down/LORDETECManege/HCupFile.xml", timeout=1); break
    except Exception:
        time.sleep(0.1)
else:
    raise SystemExit("update server stand-in did not answer")
PY
