#!/usr/bin/env bash
# Stand-in for the RGB LED board, a device that listens on a serial port.
# Makes a pseudo-terminal named PORT (default COM3) in the working folder, where the program
# opens it as its serial port, and prints every byte it receives as it arrives, in decimal:
# a frame a line, each frame starting at 250. Mono's SerialPort needs modemlines.so (beside this
# file) preloaded in the program to open it. Usage: board.sh [PORT]
port="${1:-COM3}"
socat -u pty,raw,echo=0,link="$port" - | perl -e '$| = 1; my $first = 1;
    while (sysread(STDIN, my $byte, 1)) {
        my $value = ord $byte;
        print $first ? "" : $value == 250 ? "\n" : " ", $value;
        $first = 0;
    }
    print "\n";' &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
wait
