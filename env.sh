# Sourced by start.sh and test.sh: what Mono needs to run XSkyBox here.
# The code builds paths with "\"; Mono maps them for managed file IO with this.
export MONO_IOMAP=all
# With no display, run under a virtual X server.
run_x() { if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a "$@"; fi; }
