#!/usr/bin/env bash
# Stand-in for the download server behind midp-tools.example and files.midp-tools.example:
# packs the stand-in engine (built first) into Download/Midp2Exe/Midp2Exe.zip and
# MidpRuntimeDLL.zip under stubs/bin/site, maps both names to 127.0.0.1, points the link
# /tmp/midp-tools.example at that folder and serves the link over HTTPS on 127.0.0.1:443 unless
# something already serves there, so the clone that ran this last is the one served. Its
# certificate, made once for the machine, is added to the machine's trusted ones (Mono's too).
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
cert=/usr/local/share/ca-certificates/midp-tools.example.crt key=/etc/ssl/private/midp-tools.example.key
if [ ! -f "$cert" ] || [ ! -f "$key" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=midp-tools.example" -keyout "$key" -out "$cert" \
    -addext "subjectAltName=DNS:midp-tools.example,DNS:files.midp-tools.example" 2>/dev/null
  update-ca-certificates >/dev/null 2>&1
fi
if ! (exec 3<>/dev/tcp/127.0.0.1/443) 2>/dev/null; then
  nohup python3 -c '
import functools, http.server, ssl, sys
server = http.server.ThreadingHTTPServer(("127.0.0.1", 443), functools.partial(http.server.SimpleHTTPRequestHandler, directory="/tmp/midp-tools.example"))
tls = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
tls.load_cert_chain(sys.argv[1], sys.argv[2])
server.socket = tls.wrap_socket(server.socket, server_side=True)
server.serve_forever()' "$cert" "$key" >/dev/null 2>&1 &
  until (exec 3<>/dev/tcp/127.0.0.1/443) 2>/dev/null; do sleep 0.2; done
fi
