#!/usr/bin/env bash
# Starts the program with what stands in for the ventilator and its serial cable:
#   a pty pair made by socat (the program's end /tmp/sarcomm/COM1, the ventilator's end
#   /tmp/sarcomm/ventilator), the ventilator stand-in (Ventilator/) on the far end, and the
#   program with modemlines.so preloaded. Type /tmp/sarcomm/COM1 into COM PORT.
# Ending the program ends the rest. Without a screen the program runs under xvfb-run.
set -eu
here=$(cd "$(dirname "$0")" && pwd)
line=/tmp/sarcomm
bash "$here/build.sh"
mkdir -p "$line"
: > "$line/socat.log"
socat -d -d pty,raw,echo=0,link="$line/COM1" pty,raw,echo=0,link="$line/ventilator" 2> "$line/socat.log" &
socat_pid=$!
trap 'kill ${vent_pid:-} $socat_pid 2>/dev/null' EXIT
# Both ends are raw only once socat says that it is ready.
until grep -q "starting data transfer loop" "$line/socat.log"; do sleep 0.1; done
mono "$here/Ventilator/bin/Debug/net48/Ventilator.exe" "$line/ventilator" &
vent_pid=$!
echo "Type $line/COM1 into COM PORT."
run=()
[ -n "${DISPLAY:-}" ] || run=(xvfb-run -a -s "-screen 0 1700x800x24 -noreset")
LD_PRELOAD="$here/bin/modemlines.so" "${run[@]}" mono "$here/../src/bin/Debug/net48/SARCommVS.exe"
