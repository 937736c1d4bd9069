#!/usr/bin/env bash
# Stand-in for the label-printing scale, a device: it only relays. It makes a pseudo-terminal pair,
# puts the program's end under the port name given (default /dev/ttyUSB0, a name that "Buscar
# Basculas" lists), prints every byte the program sends, and sends the scale's state typed at it
# back to the program. Start the program with stubs/modemlines.so preloaded (see README.md).
exec socat "pty,link=${1:-/dev/ttyUSB0},raw,echo=0,ignoreeof" STDIO
