#!/usr/bin/env bash
# Stand-in for the workstation SPC02 and for the share on SPC01 that it uses: makes the share's
# folder on this machine (/SPC01/Users/Public/Pictures/現品票, templates in source/), then runs the
# command it is given as host SPC02 (root only: unshare), with MONO_IOMAP=all so that the
# program's \ paths reach that folder, under Xvfb when no display is set.
set -e
mkdir -p "/SPC01/Users/Public/Pictures/現品票/source"
export MONO_IOMAP=all
x=""
[ -n "$DISPLAY" ] || x="xvfb-run -a"
exec unshare -u sh -c "hostname SPC02; exec $x \"\$@\"" sh "$@"
