# Sourced by start.sh and test.sh: what Mono needs to run XSkyBox here.
# The code builds paths with "\"; Mono maps them for managed file IO with this.
export MONO_IOMAP=all
# The library that lets Magick.NET's native code load beside libgdiplus (see its header).
MAGICK_PRELOAD="$PWD/stubs/obj/magick_deepbind.so"
if [ ! "$MAGICK_PRELOAD" -nt stubs/magick_deepbind.c ]; then
    mkdir -p stubs/obj
    gcc -shared -fPIC -O2 -o "$MAGICK_PRELOAD" stubs/magick_deepbind.c -ldl
fi
# Runs mono with that library, under a virtual X server when there is no display.
run_mono() {
    if [ -n "${DISPLAY:-}" ]; then env LD_PRELOAD="$MAGICK_PRELOAD" mono "$@"
    else xvfb-run -a env LD_PRELOAD="$MAGICK_PRELOAD" mono "$@"; fi
}
