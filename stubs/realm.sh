#!/usr/bin/env bash
# Kerberos realm: stands in for the Windows domain whose login SQL Server's Integrated Security
# uses; under Mono that login is Kerberos. A KDC of realm NETWORK.TEST on 127.0.0.1 inside
# nw-host (stubs/lan.sh), its files in $KRB5_DIR, the user's principal with a ticket in
# $KRB5CCNAME, and the principals of the SQL Server stand-in that the client asks for:
# MSSQLSvc/localhost:sqlexpress (localhost\SQLEXPRESS) and MSSQLSvc/localhost:14330
# (tcp:localhost,14330).
# Usage: stubs/realm.sh up | down   (run by stubs/run.sh, which exports the variables below)
set -e
export KRB5_DIR=${KRB5_DIR:-/tmp/nw-krb5}
export KRB5_CONFIG=$KRB5_DIR/krb5.conf KRB5_KDC_PROFILE=$KRB5_DIR/kdc.conf KRB5CCNAME=FILE:$KRB5_DIR/ccache

down() {
  [ -f "$KRB5_DIR/kdc.pid" ] && kill "$(cat "$KRB5_DIR/kdc.pid")" 2>/dev/null || true
  rm -rf "$KRB5_DIR"
}

up() {
  down
  mkdir -p "$KRB5_DIR"
  cat > "$KRB5_CONFIG" <<CONF
[libdefaults]
  default_realm = NETWORK.TEST
  dns_lookup_kdc = false
  dns_lookup_realm = false
  rdns = false
[realms]
  NETWORK.TEST = {
    kdc = 127.0.0.1
  }
CONF
  cat > "$KRB5_KDC_PROFILE" <<CONF
[realms]
  NETWORK.TEST = {
    database_name = $KRB5_DIR/principal
    key_stash_file = $KRB5_DIR/stash
    acl_file = $KRB5_DIR/kadm5.acl
  }
CONF
  kdb5_util create -s -r NETWORK.TEST -P "stand-in master" > /dev/null
  kadmin.local -q "addprinc -pw stand-in $(whoami)" > /dev/null 2>&1
  for spn in MSSQLSvc/localhost:sqlexpress MSSQLSvc/localhost:14330; do
    kadmin.local -q "addprinc -randkey $spn" > /dev/null 2>&1
  done
  ip netns exec nw-host krb5kdc -P "$KRB5_DIR/kdc.pid"
  echo stand-in | ip netns exec nw-host kinit "$(whoami)" > /dev/null
}

"$@"
