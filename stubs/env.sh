# Sourced by ./start, tests/run and .ci/run: the environment ValvaTro runs in under Mono on Linux,
# with an X display (Xvfb :99 and openbox where there is none), the stand-ins of stubs/ and their settings.
stubs=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
export MONO_IOMAP=all
# LibVLC's threads block signals, so Mono's default signal-based GC suspend waits for ever once
# one of them has called into the program (the cast scan's ItemAdded): cooperative suspend.
export MONO_THREADS_SUSPEND=coop
export TZDIR="$stubs/zoneinfo"
export PATH="$stubs/bin:$PATH"
export VALVATRO_STUB_LOG="${VALVATRO_STUB_LOG:-/tmp/valvatro-stubs.log}"
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:99
  # A display left by a stopped run keeps its lock and socket files: start Xvfb unless it is alive.
  xpid=$(tr -d ' ' 2>/dev/null < /tmp/.X99-lock)
  read -r _ xcomm xstate _ 2>/dev/null < "/proc/${xpid:-0}/stat"
  if [ "$xcomm" != "(Xvfb)" ] || [ "$xstate" = Z ]; then
    rm -f /tmp/.X99-lock /tmp/.X11-unix/X99
    Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    for i in $(seq 50); do [ -e /tmp/.X11-unix/X99 ] && break; sleep 0.1; done
    # A window manager activates a window again when a dialog over it closes, as a desktop does.
    openbox >/dev/null 2>&1 &
  fi
fi
sh "$stubs/cast-device.sh" start >/dev/null
