#!/usr/bin/env bash
# Starts the order-server stand-in (and its FTP server) on loopback, then the program; stops them
# when the program ends. Run ./build.sh first. Working folders live under run/.
set -u
top=$(cd "$(dirname "$0")" && pwd)
run="$top/run"
mkdir -p "$run"/{system,soft,order,school,setting,server/up,data}
exe="$top/src/bin/Debug/net48/PrintOrderPro.exe"
export MONO_IOMAP=all XDG_DATA_HOME="$run/data" XDG_CONFIG_HOME="$run/data"
# The folder settings go into the program's user settings (user.config). Mono drops userSettings
# values given in PrintOrderPro.exe.config, so they are written where Mono keeps user.config.
cfg="$XDG_DATA_HOME/PrintOrderPro/PrintOrderPro.exe_Url_$(printf 'file://%s' "$exe" | sha1sum | cut -d' ' -f1)"
if [ ! -f "$cfg/user.config" ]; then
  mkdir -p "$cfg"
  {
    echo '<?xml version="1.0" encoding="utf-8"?>'
    echo '<configuration><userSettings><PrintOrderPro.My.MySettings>'
    for f in system soft order school setting; do
      echo "<setting name=\"${f}_fld\" serializeAs=\"String\"><value>$run/$f</value></setting>"
    done
    echo '</PrintOrderPro.My.MySettings></userSettings></configuration>'
  } > "$cfg/user.config"
fi
port=${STANDIN_PORT:-18080}
# The FTP root is the stand-in's state folder, so ftpdef's /up is its upload folder server/up.
/usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 2121 -d "$run/server" -u shop17 -P print17 -w >"$run/ftp.log" 2>&1 &
ftp=$!
mono "$top/stubs/OrderServer/bin/Debug/net48/OrderServer.exe" "$port" "$top/stubs/data" "$run/server" >"$run/standin.log" 2>&1 &
standin=$!
trap 'kill $standin $ftp 2>/dev/null' EXIT
sleep 1
export http_proxy="http://127.0.0.1:$port" HTTP_PROXY="http://127.0.0.1:$port" no_proxy=
if [ -z "${DISPLAY:-}" ]; then
  xvfb-run -a -s "-screen 0 1280x1024x24" mono "$exe"
else
  mono "$exe"
fi
