#!/bin/sh
# Test data: stands in for an ffmpeg build whose log the tests write themselves. It prints the file
# given after -i to standard error, where ffmpeg writes its log.
while [ "$1" != "-i" ]; do shift; done
cat "$2" >&2
