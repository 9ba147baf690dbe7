#!/usr/bin/env bash
# Stand-in for the external web browser: records each address it is asked to open, one a line.
echo "$*" >> "${BROWSER_LOG:-$(dirname "$0")/../browser.log}"
