# Settings of the example domain that stubs/ldap serves, for stubs/DirectoryServices (which reads
# the DS_* variables) and for start.sh / stop.sh. Source it:  . stubs/ldap/env.sh
#   DS_DOMAIN   the domain's DNS name: Domain.GetCurrentDomain, Forest.GetCurrentForest, and the
#               server part of LDAP://example.com[/DN] paths
#   DS_NETBIOS  the domain's NetBIOS name (EXAMPLE\user logins; GetDomain("EXAMPLE"))
#   DS_BASE_DN  the domain's root DN (the default naming context)
#   DS_SERVER   host:port of its LDAP server; paths naming the domain, or no server, go there
#   DS_BIND_DN, DS_BIND_PASSWORD  (optional, unset here) the identity of entries made without
#               credentials (on Windows, the logged-on user); unset means anonymous, which may read
DS_LDAP_PORT=${DS_LDAP_PORT:-3899}
DS_LDAP_RUN=${DS_LDAP_RUN:-/tmp/stubs-ldap-$DS_LDAP_PORT}
DS_DOMAIN=example.com
DS_NETBIOS=EXAMPLE
DS_BASE_DN=DC=example,DC=com
DS_SERVER=127.0.0.1:$DS_LDAP_PORT
export DS_DOMAIN DS_NETBIOS DS_BASE_DN DS_SERVER
