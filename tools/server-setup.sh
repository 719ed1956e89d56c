#!/usr/bin/env bash
# Starts the vendor-server stand-in (stubs/VendorServer) on https://localhost:8443/ unless it is
# already running. First use: makes a self-signed certificate for localhost, puts it where Mono's
# HttpListener looks for port 8443's certificate and adds it to Mono's trust store (with the
# certificates of the other ports there).
# Logs and data: $VENDOR_DATA (default stubs/VendorServer/bin/data).
root=$(cd "$(dirname "$0")/.." && pwd)
port=${VENDOR_PORT:-8443}
data=${VENDOR_DATA:-$root/stubs/VendorServer/bin/data}
exe="$root/stubs/VendorServer/bin/Debug/VendorServer.exe"
certs="${XDG_CONFIG_HOME:-$HOME/.config}/.mono/httplistener"
mkdir -p "$data" "$certs"
other=$(ls "$certs"/*.pvk 2>/dev/null | head -n 1)
if [ ! -f "$certs/$port.pvk" ] && [ -n "$other" ]; then
  # One certificate for every port: Mono's trust store files them by subject, all "localhost".
  cp "${other%.pvk}.cer" "$certs/$port.cer" && cp "$other" "$certs/$port.pvk"
elif [ ! -f "$certs/$port.pvk" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=localhost" -addext "subjectAltName=DNS:localhost,IP:127.0.0.1" \
    -keyout "$data/localhost.key" -out "$data/localhost.pem" 2>/dev/null || exit 1
  openssl x509 -in "$data/localhost.pem" -outform DER -out "$certs/$port.cer" &&
  openssl rsa -in "$data/localhost.key" -outform PVK -pvk-none -out "$certs/$port.pvk" 2>/dev/null || exit 1
  certmgr -add -c Trust "$certs/$port.cer" >/dev/null
fi
# cert-sync replaces the user store with the bundle it is given, so every port's certificate goes in.
for c in "$certs"/*.cer; do openssl x509 -inform DER -in "$c"; done | awk '!seen[$0]++' > "$data/trust.pem"
cert-sync --quiet --user "$data/trust.pem" >/dev/null
[ -f "$exe" ] || dotnet build "$root/stubs/VendorServer/VendorServer.vbproj" -nologo -v q -clp:ErrorsOnly || exit 1
if ! pgrep -f "VendorServer.exe https://localhost:$port/" >/dev/null; then
  nohup mono "$exe" "https://localhost:$port/" "$data" >>"$data/server.log" 2>&1 &
  sleep 1
fi
