# Sourced by start.sh and tests/run.sh: builds the native stand-ins, starts the stand-in servers with their data in
# $STUB_DATA, points the program at them and at the stand-ins' libraries, and starts Xvfb where there is no display.
# What it starts ends when the script that sourced it ends.
stubs="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
bash "$stubs/build.sh"
set -a
. "$stubs/stubs.env"
set +a
export STUB_DB="$STUB_DATA/accounts.sqlite" STUB_FTP_DIR="$STUB_DATA/ftp"
mkdir -p "$STUB_FTP_DIR"
trap 'kill $(jobs -p) 2>/dev/null' EXIT
/usr/bin/python3 "$stubs/server.py" 2>/dev/null &
/usr/bin/python3 "$stubs/ftpserver.py" >/dev/null 2>&1 &
for port in "$STUB_HTTP_PORT" "$STUB_FTP_PORT"; do
    for _ in $(seq 100); do (echo > "/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.1; done
done
export http_proxy="http://127.0.0.1:$STUB_HTTP_PORT" WININET_FTP_ADDRESS="127.0.0.1:$STUB_FTP_PORT"
export MONO_IOMAP=all LD_LIBRARY_PATH="$stubs/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
if [ -z "${DISPLAY:-}" ]; then
    export DISPLAY=:77
    Xvfb "$DISPLAY" -screen 0 1024x768x24 >/dev/null 2>&1 &
    sleep 1
fi
