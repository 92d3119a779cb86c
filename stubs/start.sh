#!/usr/bin/env bash
# Brings up the stand-ins of stubs/ for the programs and the tests, then starts a program if one
# is named: Xvfb, a local MIT Kerberos KDC with a ticket for the user (Windows sign-in for
# Trusted_Connection), the SQL Server stand-in with the CISearch database and its login, and the
# registry values under HKLM\Software\LansaVik\CISearch that the programs read.
#   bash stubs/start.sh [002_DBuninstall | 003_CISearchAdmin | example]
# Sourced (. stubs/start.sh) it leaves DISPLAY, KRB5_*, MONO_IOMAP and CISEARCH_* set in the shell.
root=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
run=$root/.run
mkdir -p "$run"
export CISEARCH_SQL_PORT=${CISEARCH_SQL_PORT:-14330}
export CISEARCH_DB=CISDB1 CISEARCH_DB_USER=cisearch CISEARCH_DB_PASSWORD=Cis3arch-Pw
export MONO_IOMAP=all DISPLAY=${DISPLAY:-:99} CISEARCH_INSTALL=$run/CISearch
k=$run/krb5
export KRB5_CONFIG=$k/krb5.conf KRB5_KDC_PROFILE=$k/kdc.conf KRB5CCNAME=FILE:$k/ccache

[ -f "$root/001_CISearchLib/example/bin/Debug/net48/Example.exe" ] && [ -f "$root/stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll" ] \
  || dotnet build "$root/CISearch.sln" -v q -nologo >/dev/null || exit 1

# the X display
if ! xdpyinfo -display "$DISPLAY" >/dev/null 2>&1; then
  Xvfb "$DISPLAY" -screen 0 1280x1024x24 >"$run/xvfb.log" 2>&1 &
  for _ in $(seq 50); do xdpyinfo -display "$DISPLAY" >/dev/null 2>&1 && break; sleep 0.2; done
fi

# Kerberos: realm CISEARCH.TEST on 127.0.0.1:18088, the user and the SQL Server service
if [ ! -f "$k/principal" ]; then
  mkdir -p "$k"
  cat >"$k/krb5.conf" <<CONF
[libdefaults]
  default_realm = CISEARCH.TEST
  dns_lookup_realm = false
  dns_lookup_kdc = false
  rdns = false
  dns_canonicalize_hostname = false
[realms]
  CISEARCH.TEST = {
    kdc = 127.0.0.1:18088
  }
[domain_realm]
  localhost = CISEARCH.TEST
CONF
  cat >"$k/kdc.conf" <<CONF
[kdcdefaults]
  kdc_ports = 18088
  kdc_tcp_ports = 18088
[realms]
  CISEARCH.TEST = {
    database_name = $k/principal
    key_stash_file = $k/stash
    acl_file = $k/kadm5.acl
  }
[logging]
  kdc = FILE:$k/kdc.log
CONF
  kdb5_util create -s -r CISEARCH.TEST -P "$(head -c 16 /dev/urandom | base64)" >/dev/null
  kadmin.local -q "addprinc -pw krb-user-pw $(id -un)" >/dev/null 2>&1
  kadmin.local -q "addprinc -randkey MSSQLSvc/localhost:$CISEARCH_SQL_PORT" >/dev/null 2>&1
fi
pgrep -f "krb5kdc -P $k/kdc.pid" >/dev/null || krb5kdc -P "$k/kdc.pid"
echo krb-user-pw | kinit "$(id -un)" >/dev/null

# the SQL Server stand-in, which creates the database and its login when they are absent
if ! (exec 3<>"/dev/tcp/127.0.0.1/$CISEARCH_SQL_PORT") 2>/dev/null; then
  nohup dotnet "$root/stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll" "$run/sql" "$CISEARCH_SQL_PORT" \
    "$CISEARCH_DB" "$CISEARCH_DB_USER" "$CISEARCH_DB_PASSWORD" "$root/db/CISDB1.sql" >"$run/sql.log" 2>&1 &
  for _ in $(seq 100); do (exec 3<>"/dev/tcp/127.0.0.1/$CISEARCH_SQL_PORT") 2>/dev/null && break; sleep 0.2; done
fi

# the registry values, in Mono's registry
reg=/etc/mono/registry/LocalMachine/software/lansavik/cisearch
[ -w /etc/mono/registry ] || reg=$HOME/.mono/registry/LocalMachine/software/lansavik/cisearch
mkdir -p "$reg" "$CISEARCH_INSTALL"
{
  echo "<values>"
  for pair in "dbserver=localhost,$CISEARCH_SQL_PORT" "dbname=$CISEARCH_DB" "dbuserid=$CISEARCH_DB_USER" \
              "dbpassword=$CISEARCH_DB_PASSWORD" dbversion=2005 configdone=true "InstallLoc=$CISEARCH_INSTALL"; do
    echo "<value name=\"${pair%%=*}\" type=\"string\">${pair#*=}</value>"
  done
  echo "</values>"
} >"$reg/values.xml"

case "${1:-}" in
  002_DBuninstall) exec mono "$root/002_DBuninstall/src/bin/Debug/net48/DBuninstall.exe" ;;
  003_CISearchAdmin) exec mono "$root/003_CISearchAdmin/src/bin/Debug/net48/CISearchAdmin.exe" ;;
  example) exec mono "$root/001_CISearchLib/example/bin/Debug/net48/Example.exe" ;;
esac
