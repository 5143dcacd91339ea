# Stand-in for the Modbus TCP device (the PLC): a listener on 127.0.0.1:PORT
# that sends every request back unchanged (the echo is the correct reply to
# function 06, write single register) and appends what it received to
# DIR/modbus.log.
#
# Usage: bash stubs/modbus_cihaz.sh DIR PORT
#   DIR/modbus.log   raw bytes received
#   DIR/pids         the listener's PID is appended here (kill it when done)
set -e

dir=$1
port=$2
if [ -z "$dir" ] || [ -z "$port" ]; then
    echo "usage: bash $0 DIR PORT" >&2
    exit 2
fi
mkdir -p "$dir"
dir=$(cd "$dir" && pwd)
touch "$dir/modbus.log"

socat TCP-LISTEN:"$port",bind=127.0.0.1,reuseaddr,fork \
    SYSTEM:"tee -a '$dir/modbus.log'" >/dev/null 2>>"$dir/socat_modbus.log" &
echo $! >> "$dir/pids"

# Wait (up to 5 s) until the port accepts connections.
for i in $(seq 50); do
    (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break
    sleep 0.1
done

echo "$port"
