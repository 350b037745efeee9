#!/bin/sh
# Starts the stand-in for the example domain's controller: Debian's slapd on 127.0.0.1:$DS_LDAP_PORT
# (3899 unless set), with a fresh database seeded from seed.ldif, and the domain's name in /etc/hosts.
# Does nothing when it is already running. Prints the settings the programs need as export lines on
# stdout, so either
#   stubs/ldap/start.sh >/dev/null && . stubs/ldap/env.sh     or     eval "$(stubs/ldap/start.sh)"
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
. "$HERE/env.sh"
RUN=$DS_LDAP_RUN
PATH=$PATH:/usr/sbin

running() {
	[ -f "$RUN/slapd.pid" ] && kill -0 "$(cat "$RUN/slapd.pid")" 2>/dev/null
}

if running; then
	echo "slapd already running (pid $(cat "$RUN/slapd.pid"), ldap://$DS_SERVER/)" >&2
else
	rm -rf "$RUN"
	mkdir -p "$RUN/db"
	# Debian's msuser.schema has no matching rules, so slapd could not evaluate the programs'
	# filters on its attributes: the copy gets them (Directory String: caseIgnore, Integer and large
	# integer: integerMatch, Boolean: booleanMatch; objectCategory keeps none and so comes back as stored).
	sed -e "/^#/!s/\(SYNTAX '1.3.6.1.4.1.1466.115.121.1.15'\)/EQUALITY caseIgnoreMatch SUBSTR caseIgnoreSubstringsMatch \1/" \
		-e "/^#/!s/\(SYNTAX '\(1.3.6.1.4.1.1466.115.121.1.27\|MSADlargeInteger\)'\)/EQUALITY integerMatch ORDERING integerOrderingMatch \1/" \
		-e "/^#/!s/\(SYNTAX '1.3.6.1.4.1.1466.115.121.1.7'\)/EQUALITY booleanMatch \1/" /etc/ldap/schema/msuser.schema > "$RUN/msuser.schema"
	sed -e "s#@HERE@#$HERE#g" -e "s#@RUN@#$RUN#g" "$HERE/slapd.conf" > "$RUN/slapd.conf"
	slapadd -q -f "$RUN/slapd.conf" -l "$HERE/seed.ldif"
	if ! slapd -f "$RUN/slapd.conf" -h "ldap://$DS_SERVER/"; then
		echo "slapd did not start on ldap://$DS_SERVER/ (is the port in use? set DS_LDAP_PORT)" >&2
		exit 1
	fi
	i=0
	until ldapsearch -x -LLL -H "ldap://$DS_SERVER/" -b "" -s base namingContexts >/dev/null 2>&1; do
		i=$((i + 1))
		if [ $i -ge 50 ]; then
			echo "slapd did not answer on ldap://$DS_SERVER/" >&2
			exit 1
		fi
		sleep 0.2
	done
	echo "slapd started (pid $(cat "$RUN/slapd.pid"), ldap://$DS_SERVER/, run dir $RUN)" >&2
fi
# As a domain's DNS does, the domain's name resolves to its server while it runs (stop.sh takes the line out).
grep -q "# stubs/ldap$" /etc/hosts || echo "${DS_SERVER%:*} $DS_DOMAIN # stubs/ldap" >> /etc/hosts
echo "export DS_DOMAIN=$DS_DOMAIN DS_NETBIOS=$DS_NETBIOS DS_BASE_DN=$DS_BASE_DN DS_SERVER=$DS_SERVER"
