#!/bin/sh
# Stops the slapd that start.sh started (by the pid in its run directory) and removes the run
# directory with its database, and takes the domain's name out of /etc/hosts. Does nothing when it is
# not running.
HERE=$(cd "$(dirname "$0")" && pwd)
. "$HERE/env.sh"
RUN=$DS_LDAP_RUN
if [ -f "$RUN/slapd.pid" ]; then
	pid=$(cat "$RUN/slapd.pid")
	if kill "$pid" 2>/dev/null; then
		i=0
		while kill -0 "$pid" 2>/dev/null && [ $i -lt 50 ]; do
			i=$((i + 1))
			sleep 0.2
		done
		echo "slapd stopped (pid $pid)" >&2
	fi
fi
rm -rf "$RUN"
hosts=$(grep -v "# stubs/ldap$" /etc/hosts)
printf '%s\n' "$hosts" > /etc/hosts
