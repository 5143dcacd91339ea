#!/usr/bin/env bash
# Starts TRISCAM under Mono with the serial-device and Modbus stand-ins (see README.md).
set -euo pipefail
top=$(cd "$(dirname "$0")" && pwd)
exe="$top/src/bin/Debug/net48/Dravovio.exe"
[ -f "$exe" ] || dotnet build "$top/src/Dravovio.vbproj"

# The Windows paths the code names: C:\PROJELER\..., c:\Projeler\Database.txt and \PROJELER\
# all land in /PROJELER, through C: and c: links in the working folder and /Projeler.
calisma="$top/calisma"
mkdir -p "$calisma" /PROJELER
ln -sfn / "$calisma/C:"
ln -sfn / "$calisma/c:"
# A file dialog moves the working folder to where the file was saved or opened.
ln -sfn / /PROJELER/C:
ln -sfn / /PROJELER/c:
[ -e /Projeler ] || ln -s /PROJELER /Projeler

port=$(bash "$top/stubs/seri_cihaz.sh" "$calisma/cihaz" | tail -n 1)
bash "$top/stubs/modbus_cihaz.sh" "$calisma/cihaz" 15020 >/dev/null
echo "Seri port (cboxport kutusuna yazin): $port"
echo "Makinenin aldigi cerceveler: $calisma/cihaz/seri.log"
echo "Modbus: IP 127.0.0.1, PORT 15020; gelenler: $calisma/cihaz/modbus.log"

cd "$calisma"
export LANG=tr_TR.UTF-8 MONO_IOMAP=all LD_PRELOAD="$calisma/cihaz/pty_ioctl.so"
if [ -n "${DISPLAY:-}" ]; then
  mono "$exe"
else
  xvfb-run -a mono "$exe"
fi
