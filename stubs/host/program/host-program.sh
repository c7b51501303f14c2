#!/bin/sh
# Stands in for the Windows program of this file's name: runs the recording stand-in beside it.
exec mono "$(dirname "$0")/HostProgram.exe" "$(basename "$0")" "$@"
