#!/bin/sh
# Stand-in for every program, document and the web address on the product disc
# (driver installer, setups, PDF guides, web site), which can't be had here.
# It appends the path it was started as and its arguments to log in the disc's
# top folder, the one that holds Start/.
disc=$(dirname "$0")
while [ ! -d "$disc/Start" ] && [ "$disc" != / ]; do disc=$(dirname "$disc"); done
echo "$0 $*" >> "$disc/log"
