#!/bin/sh
# Stand-in for the MicroStation process: 003 and 004 look for a running process named
# "ustation" (Process.GetProcessesByName). This starts one in the background, a copy of sleep
# named ustation, unless one runs already, and prints its process id (stop it with kill <id>).
pid=$(pgrep -x ustation 2>/dev/null | head -n 1)
if [ -z "$pid" ]; then
    dir=$(mktemp -d)
    cp /bin/sleep "$dir/ustation"
    nohup "$dir/ustation" infinity >/dev/null 2>&1 &
    pid=$!
fi
echo "$pid"
