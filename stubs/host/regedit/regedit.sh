#!/bin/sh
# Stands in for Windows' regedit under this name: runs the regedit stand-in beside it.
exec mono "$(dirname "$0")/HostRegedit.exe" "$@"
