# Stand-in for the marking machine's serial cable and the machine itself:
# a socat pty pair plays the cable; the program opens DIR/ttyTRISCAM, and a
# reader on the other end (DIR/ttyCIHAZ) logs every 13-byte frame it gets.
#
# Usage: bash stubs/seri_cihaz.sh DIR
#   DIR/ttyTRISCAM   port for the program (run it with LD_PRELOAD=DIR/pty_ioctl.so)
#   DIR/seri.log     one received frame per line, 13 decimal bytes, space separated
#   DIR/pids         PIDs of the background processes (kill them when done)
# The last line printed is the port path (DIR/ttyTRISCAM).
set -e

dir=$1
if [ -z "$dir" ]; then
    echo "usage: bash $0 DIR" >&2
    exit 2
fi
mkdir -p "$dir"
dir=$(cd "$dir" && pwd)
here=$(cd "$(dirname "$0")" && pwd)

# Stop an earlier instance started in the same DIR.
if [ -f "$dir/pids" ]; then
    for p in $(cat "$dir/pids"); do kill "$p" 2>/dev/null || true; done
    rm -f "$dir/pids"
    sleep 0.2
fi
rm -f "$dir/ttyTRISCAM" "$dir/ttyCIHAZ"

# Build the ioctl shim that lets Mono open a pty as a serial port.
if [ ! -f "$dir/pty_ioctl.so" ]; then
    gcc -shared -fPIC -O2 -o "$dir/pty_ioctl.so" "$here/pty_ioctl.c" -ldl
fi

# The cable: two linked ptys.
socat -d -d pty,raw,echo=0,link="$dir/ttyTRISCAM" pty,raw,echo=0,link="$dir/ttyCIHAZ" \
    >/dev/null 2>>"$dir/socat.log" &
echo $! >> "$dir/pids"

# Wait (up to 5 s) for both ends to appear.
for i in $(seq 50); do
    [ -e "$dir/ttyTRISCAM" ] && [ -e "$dir/ttyCIHAZ" ] && break
    sleep 0.1
done
if [ ! -e "$dir/ttyTRISCAM" ] || [ ! -e "$dir/ttyCIHAZ" ]; then
    echo "socat did not create the ptys (see $dir/socat.log)" >&2
    exit 1
fi

# The device: collect bytes until 13 have arrived (frames may come in
# pieces), then append them as one line and flush at once.
touch "$dir/seri.log"
perl -e '
    open(my $in, "<:raw", $ARGV[0]) or die "open $ARGV[0]: $!";
    open(my $out, ">>", $ARGV[1]) or die "open $ARGV[1]: $!";
    $out->autoflush(1);
    my $buf = "";
    while (sysread($in, my $chunk, 4096)) {
        $buf .= $chunk;
        while (length($buf) >= 13) {
            print $out join(" ", unpack("C13", substr($buf, 0, 13, ""))), "\n";
        }
    }
' "$dir/ttyCIHAZ" "$dir/seri.log" >/dev/null 2>&1 &
echo $! >> "$dir/pids"

echo "$dir/ttyTRISCAM"
