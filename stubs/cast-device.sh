#!/bin/sh
# Stand-in for a cast device (a Chromecast) for ValvaTro's cast scan (castdevices,
# RendererDiscoverer with LibVLC's avahi_renderer): starts the system D-Bus daemon if it is
# not running, an avahi-daemon limited to loopback (stubs/avahi-daemon.conf) and publishes
# one _googlecast._tcp device that can render video (TXT ca=5, fn=NAME) on port 8009.
# Everything runs in the background; running it again changes nothing.
#   sh stubs/cast-device.sh [start|stop|status]
# Environment: VALVATRO_CAST_NAME (default "ValvaTro Cast"), VALVATRO_CAST_DIR (pid files
# and logs, default /tmp/valvatro-cast). Needs root and Debian's dbus, avahi-daemon and
# avahi-utils.
set -u

here=$(cd "$(dirname "$0")" && pwd)
name=${VALVATRO_CAST_NAME:-ValvaTro Cast}
dir=${VALVATRO_CAST_DIR:-/tmp/valvatro-cast}
conf=$here/avahi-daemon.conf
publish_pid=$dir/publish.pid
avahi_pid=$dir/avahi-daemon.pid

# Alive: the pid in the file is an avahi process (or the one named) that has not ended (a killed
# one may stay a zombie, and a stopped run's pid may be reused).
alive() { [ -f "$1" ] && grep -qs "(${2:-avahi[^)]*}) [^Z]" "/proc/$(cat "$1")/stat"; }

dbus_running() {
    [ -S /run/dbus/system_bus_socket ] && alive /run/dbus/pid dbus-daemon
}

start() {
    mkdir -p "$dir" /run/dbus

    if ! dbus_running; then
        rm -f /run/dbus/pid
        dbus-daemon --system --fork || { echo "cast-device: dbus-daemon failed" >&2; return 1; }
    fi

    if ! alive /run/avahi-daemon/pid; then
        rm -f /run/avahi-daemon/pid
        setsid avahi-daemon -f "$conf" --no-rlimits --no-proc-title \
            >"$dir/avahi-daemon.log" 2>&1 </dev/null &
        echo $! >"$avahi_pid"
        i=0
        until avahi-daemon -c 2>/dev/null; do
            i=$((i + 1))
            if [ $i -ge 100 ] || ! kill -0 "$(cat "$avahi_pid")" 2>/dev/null; then
                echo "cast-device: avahi-daemon did not start, see $dir/avahi-daemon.log" >&2
                return 1
            fi
            sleep 0.1
        done
    fi

    if ! alive "$publish_pid"; then
        setsid avahi-publish-service "$name" _googlecast._tcp 8009 ca=5 "fn=$name" \
            >"$dir/publish.log" 2>&1 </dev/null &
        echo $! >"$publish_pid"
        i=0
        until grep -q "Established" "$dir/publish.log" 2>/dev/null; do
            i=$((i + 1))
            if [ $i -ge 100 ] || ! kill -0 "$(cat "$publish_pid")" 2>/dev/null; then
                echo "cast-device: publishing failed, see $dir/publish.log" >&2
                return 1
            fi
            sleep 0.1
        done
    fi
    echo "cast-device: \"$name\" (_googlecast._tcp, port 8009) published on loopback"
}

stop() {
    if alive "$publish_pid"; then kill "$(cat "$publish_pid")"; fi
    rm -f "$publish_pid"
    if alive "$avahi_pid"; then kill "$(cat "$avahi_pid")"; fi
    rm -f "$avahi_pid"
}

status() {
    dbus_running && echo "dbus-daemon: running" || echo "dbus-daemon: not running"
    avahi-daemon -c 2>/dev/null && echo "avahi-daemon: running" || echo "avahi-daemon: not running"
    alive "$publish_pid" && echo "publisher: running (\"$name\")" || echo "publisher: not running"
}

case "${1:-start}" in
    start) start ;;
    stop) stop ;;
    status) status ;;
    *) echo "usage: $0 [start|stop|status]" >&2; exit 2 ;;
esac
