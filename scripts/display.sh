# Sourced by the start and test scripts: gives them an X display when DISPLAY is unset, Xvfb on
# :99 with a window manager (openbox), which gives the windows focus so that they are activated.
# A server that has gone can leave its socket behind, so :99 counts only when it answers.
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:99
  if ! xdotool getdisplaygeometry >/dev/null 2>&1; then
    Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    for i in $(seq 1 50); do xdotool getdisplaygeometry >/dev/null 2>&1 && break; sleep 0.2; done
  fi
  # openbox leaves at once when :99 already has a window manager.
  openbox >/dev/null 2>&1 &
  sleep 1
fi
