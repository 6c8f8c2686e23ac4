#!/usr/bin/env bash
# Stand-in for the download server behind midp-tools.example and files.midp-tools.example:
# packs the stand-in engine (built first) into Download/Midp2Exe/Midp2Exe.zip and
# MidpRuntimeDLL.zip under stubs/bin/site, maps both names to 127.0.0.1, points the link
# /tmp/midp-tools.example at that folder and serves the link on 127.0.0.1:80 unless something
# already serves there, so the clone that ran this last is the one served.
set -e
cd "$(dirname "$0")"
mkdir -p bin/site/Download/Midp2Exe
python3 - <<'PY'
import zipfile
for name, file in [("Midp2Exe", "Midp2Exe.exe"), ("MidpRuntimeDLL", "MidpRuntimeDLL.dll")]:
    with zipfile.ZipFile(f"bin/site/Download/Midp2Exe/{name}.zip", "w") as zip:
        zip.write(f"Midp2Exe/bin/Debug/net48/{file}", file)
PY
ln -sfn "$PWD/bin/site" /tmp/midp-tools.example
grep -q "files.midp-tools.example" /etc/hosts || echo "127.0.0.1 midp-tools.example files.midp-tools.example" >> /etc/hosts
if ! (exec 3<>/dev/tcp/127.0.0.1/80) 2>/dev/null; then
  nohup python3 -m http.server 80 --bind 127.0.0.1 --directory /tmp/midp-tools.example >/dev/null 2>&1 &
  until (exec 3<>/dev/tcp/127.0.0.1/80) 2>/dev/null; do sleep 0.2; done
fi
