# Sourced by start.sh and test.sh: starts Xvfb (when there is no DISPLAY), CUPS with a default PDF
# queue, and the stand-in online server from stubs/, and sets MONO_IOMAP and http_proxy.
ROOT=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
SUDO=$([ "$(id -u)" = 0 ] || echo sudo)
if [ -z "$DISPLAY" ]; then
  export DISPLAY=:99
  pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 2; }
fi
pgrep -x cupsd >/dev/null || $SUDO cupsd
for i in $(seq 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || $SUDO lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E 2>/dev/null
$SUDO lpadmin -d PDF
STUB_PORT=8780
if ! (echo > /dev/tcp/127.0.0.1/$STUB_PORT) 2>/dev/null; then
  [ -f "$ROOT/stubs/OnlineServer/bin/Debug/OnlineServer.exe" ] || dotnet build -v q "$ROOT/stubs/OnlineServer/OnlineServer.vbproj"
  setsid nohup mono "$ROOT/stubs/OnlineServer/bin/Debug/OnlineServer.exe" >/tmp/voctrainor-onlineserver.log 2>&1 &
  sleep 2
fi
export http_proxy=http://127.0.0.1:$STUB_PORT
export MONO_IOMAP=all
