#!/bin/sh
# Stand-in printer: starts Debian's cupsd when it is not running and makes "labels" the default
# queue, whose device (the backend stubs/labelfile) writes each job as a PostScript file into
# /tmp/labels-printer. Run it as root.
set -e
dir=/tmp/labels-printer
mkdir -p "$dir"
install -m 0700 "$(dirname "$0")/labelfile" /usr/lib/cups/backend/labelfile
if ! lpstat -r | grep -q 'is running'; then
    cupsd
    until lpstat -r | grep -q 'is running'; do sleep 0.2; done
fi
lpadmin -p labels -E -v "labelfile:$dir"
lpadmin -d labels
