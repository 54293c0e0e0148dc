#!/bin/sh
# Stand-in for the web browser (a host program): records each address it is handed, one a line,
# in $BROWSER_LOG (default /tmp/browser-standin.log), and opens nothing.
# Reached through xdg-open with BROWSER=<path to this file>.
printf '%s\n' "$@" >> "${BROWSER_LOG:-/tmp/browser-standin.log}"
