#!/usr/bin/env bash
# Stand-in for Windows sign-in (Integrated Security=True), sourced by services.sh.
# Mono's SqlClient signs such a connection in with Kerberos through GSSAPI, so this sets up a
# Kerberos realm of the project's own in stubs/Kerberos/realm (MIT krb5-kdc, krb5-user): the KDC on port 1088 of
# the stand-in's loopback address, the signed-in user's principal and the SQL Server stand-in's
# service principals (MSSQLSvc/<address> and MSSQLSvc/<address>:<port>, as the client names them for
# a Data Source without and with a port), each with a keytab; starts the KDC and signs the user
# in (kinit). Only environment variables point at it; no system file is changed.
realm_dir="$PWD/stubs/Kerberos/realm"
setting() { sed -n "s/.*key=\"$1\" value=\"\([^\"]*\)\".*/\1/p" stubs/SqlServer/App.config; }
sql_addr=$(setting Address) sql_port=$(setting Port)
realm=GARTAZA.LOCAL user=$(id -un)
export KRB5_CONFIG="$realm_dir/krb5.conf" KRB5_KDC_PROFILE="$realm_dir/kdc.conf"
export KRB5CCNAME="FILE:$realm_dir/user.ccache" KRB5_KTNAME="FILE:$realm_dir/sqlserver.keytab"
if ! grep -qs "^# MSSQLSvc/$sql_addr:$sql_port (host name too)\$" "$KRB5_CONFIG"; then   # none yet, or made for another address
  [ -f "$realm_dir/kdc.pid" ] && kill "$(cat "$realm_dir/kdc.pid")" 2>/dev/null || true
  rm -rf "$realm_dir" && mkdir -p "$realm_dir"
  cat > "$KRB5_CONFIG" <<CONF
# MSSQLSvc/$sql_addr:$sql_port (host name too)
[libdefaults]
  default_realm = $realm
  dns_lookup_kdc = false
  dns_lookup_realm = false
  rdns = false
  dns_canonicalize_hostname = false
[realms]
  $realm = {
    kdc = $sql_addr:1088
  }
CONF
  cat > "$KRB5_KDC_PROFILE" <<CONF
[kdcdefaults]
  kdc_listen = $sql_addr:1088
  kdc_tcp_listen = $sql_addr:1088
[realms]
  $realm = {
    database_name = $realm_dir/principal
    key_stash_file = $realm_dir/stash
    acl_file = $realm_dir/kadm5.acl
  }
[logging]
  kdc = FILE:$realm_dir/kdc.log
CONF
  touch "$realm_dir/kadm5.acl"
  kdb5_util create -s -r $realm -P "$(head -c 24 /dev/urandom | base64)" >/dev/null
  sql_host=$(getent hosts "$sql_addr" | awk '{print $2; exit}')   # 127.0.0.1 is asked for as localhost
  for p in $user MSSQLSvc/$sql_addr MSSQLSvc/$sql_addr:$sql_port ${sql_host:+MSSQLSvc/$sql_host MSSQLSvc/$sql_host:$sql_port}; do
    kadmin.local -q "addprinc -randkey $p" >/dev/null 2>&1
    kadmin.local -q "ktadd -k $realm_dir/$([ $p = $user ] && echo user || echo sqlserver).keytab $p" >/dev/null 2>&1
  done
fi
if ! { [ -f "$realm_dir/kdc.pid" ] && kill -0 "$(cat "$realm_dir/kdc.pid")" 2>/dev/null; }; then
  krb5kdc -P "$realm_dir/kdc.pid"
  sleep 0.5
fi
kinit -k -t "$realm_dir/user.keytab" "$user"
