#!/usr/bin/env bash
# Builds TRISCAM and runs its tests under Xvfb with Mono, installing what a new machine lacks.
set -euo pipefail
top=$(cd "$(dirname "$0")" && pwd)

eksik=""
for p in mono-complete xvfb libgdiplus socat gcc matchbox-window-manager; do
  dpkg -s "$p" >/dev/null 2>&1 || eksik="$eksik $p"
done
if [ -n "$eksik" ]; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y $eksik
fi

dotnet build "$top/tests/Tests.vbproj"

# The Windows paths the code names land in /PROJELER (see start.sh).
calisma="$top/calisma/test"
rm -rf "$calisma/ev"
mkdir -p "$calisma/ev" /PROJELER
ln -sfn / "$calisma/C:"
ln -sfn / "$calisma/c:"
# The runner works in the test assembly's folder.
ln -sfn / "$top/tests/bin/Debug/net48/C:"
ln -sfn / "$top/tests/bin/Debug/net48/c:"
[ -e /Projeler ] || ln -s /PROJELER /Projeler

# The stand-ins the tests talk to: the serial device and the Modbus device.
port=$(bash "$top/stubs/seri_cihaz.sh" "$calisma/cihaz" | tail -n 1)
bash "$top/stubs/modbus_cihaz.sh" "$calisma/cihaz" 15021 >/dev/null
trap 'kill $(cat "$calisma/cihaz/pids") 2>/dev/null || true' EXIT

runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export LANG=tr_TR.UTF-8 MONO_IOMAP=all HOME="$calisma/ev" LD_PRELOAD="$calisma/cihaz/pty_ioctl.so"
export TRISCAM_SERI_PORT="$port" TRISCAM_SERI_LOG="$calisma/cihaz/seri.log"
export TRISCAM_MODBUS_PORT=15021 TRISCAM_MODBUS_LOG="$calisma/cihaz/modbus.log"
cd "$calisma"
set +e
# A window manager gives the forms the activation that Form.ActiveForm reads.
xvfb-run -a bash -c 'matchbox-window-manager -use_titlebar no & exec mono "$0" "$1" -parallel none -noshadow' \
  "$runner" "$top/tests/bin/Debug/net48/Tests.dll" > sonuc.txt 2>&1
rc=$?
set -e
cat sonuc.txt
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\).*/\1 \2 \3/p' sonuc.txt | tail -n 1 |
  while read -r toplam hata basarisiz; do
    echo "$((toplam - hata - basarisiz)) passed, $((hata + basarisiz)) failed"
  done
exit $rc
