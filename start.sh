#!/usr/bin/env bash
# Starts Red Apple as a user starts it: builds when needed, starts the server stand-in on
# 127.0.0.1 and points the program at it (http_proxy), prepares the working folder with the
# placeholders under the names the program opens, and runs the program there with mono, its
# designers' font measured as on Windows (fonts.conf).
# The server stops when the program ends. Needs an X display (or: xvfb-run -a ./start.sh).
set -euo pipefail
root="$(cd "$(dirname "$0")" && pwd)"
exe="$root/src/bin/Debug/net48/Red Apple.exe"
servers="$root/stubs/Servers/bin/Debug/net48/Servers.exe"
if [ ! -f "$exe" ] || [ ! -f "$servers" ] || [ -n "$(find "$root/src" "$root/stubs" -type f -newer "$exe" -not -path '*/bin/*' -not -path '*/obj/*' | head -n 1)" ]; then
    dotnet build "$root/RedApple.sln" -v quiet -nologo
fi

# The program's fixed Windows paths are plain file names in its working folder on Linux.
work="${REDAPPLE_WORK:-$root/run}"
mkdir -p "$work"
cp -n "$root/src/Close.gif" "$work/C:\\Red Apple\\bin\\Release\\Close.gif"
cp -n "$root/src/Red Apple Logo.ico" "$work/C:\\Red Apple\\Red Apple Logo.ico"
bin="$(dirname "$exe")"
cp "$root/src/FenteRioVerified.cer" "$(dirname "$bin")/$(basename "$bin")\\Cert\\FenteRioVerified.cer"

port="${REDAPPLE_PORT:-8123}"
mono "$servers" "$port" &
server=$!
trap 'kill "$server" 2>/dev/null' EXIT
for _ in $(seq 100); do (echo > "/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.1; done
export http_proxy="http://127.0.0.1:$port" MONO_BROWSER_ENGINE=webkit FONTCONFIG_FILE="$root/fonts.conf"
cd "$work"
mono "$exe"
