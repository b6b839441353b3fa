# Sourced by the start and test scripts: gives them an X display when DISPLAY is unset, Xvfb on
# :99 with a window manager (openbox), which gives the windows focus so that they are activated.
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:99
  if ! [ -e /tmp/.X11-unix/X99 ]; then
    Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    for i in $(seq 1 50); do [ -e /tmp/.X11-unix/X99 ] && break; sleep 0.2; done
  fi
  pgrep -x openbox >/dev/null || { openbox >/dev/null 2>&1 & sleep 1; }
fi
