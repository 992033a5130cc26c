#!/usr/bin/env bash
# The stand-ins for the devices and servers that these machines lack, started around one command:
#   bash stubs/standins.sh COMMAND [ARGS...]
# - a display: Xvfb, when DISPLAY is not set;
# - the 1-Wire bus: ONEWIRE_BUS names the bus file (stubs/sensors.txt unless set), read by the
#   1-Wire stand-in in stubs/OneWire;
# - the relay controller: for each of /dev/ttyUSB7, 8 and 9 a socat pty whose device end appends
#   every command that it receives to $STANDINS_DIR/ttyUSBn.log;
# - Mono's serial line on a pty: MONO_CFG_DIR, made here from /etc/mono (see serial_config below);
# - SMTP on localhost port 25: stubs/Smtp, on the SmtpServer package, with STARTTLS on a certificate
#   for localhost made here and trusted in this user's Mono store; it prints each message that it
#   receives to $STANDINS_DIR/smtp.log;
# - PostgreSQL on localhost port 5432 for the DB2 stand-in in stubs/DB2: database, user and
#   password moistroom, with the table of db2-schema.sql.
# Each stand-in is left running when it was already up; MONO_IOMAP=all is set for the program.
set -eu
here=$(cd "$(dirname "$0")" && pwd)
export STANDINS_DIR=${STANDINS_DIR:-/tmp/moistroom-standins}
export ONEWIRE_BUS=${ONEWIRE_BUS:-$here/sensors.txt}
export MONO_IOMAP=all
mkdir -p "$STANDINS_DIR"

if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:42
  pgrep -f "Xvfb :42" >/dev/null || { Xvfb :42 -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 1; }
fi

for n in 7 8 9; do
  pgrep -f "link=/dev/ttyUSB$n," >/dev/null || socat -u "pty,link=/dev/ttyUSB$n,raw,echo=0" "OPEN:$STANDINS_DIR/ttyUSB$n.log,creat,append" &
done

# Mono's SerialPort.Open sets RTS on the port, which a pty refuses. A dllmap for System.dll alone
# sends that one call (set_signal) to libc's abs, which returns the descriptor it is given, and
# every other MonoPosixHelper import of System.dll to the real library.
serial_config() {
  local cfg=$STANDINS_DIR/mono-cfg system
  mkdir -p "$cfg/mono/assemblies/System"
  for f in /etc/mono/*; do ln -sfn "$f" "$cfg/mono/"; done
  system=$(find /usr/lib/mono/gac/System -name System.dll | head -n 1)
  {
    echo '<!-- Made by stubs/standins.sh for the relay controller stand-in: see there. -->'
    echo '<configuration><dllmap dll="MonoPosixHelper">'
    monodis --implmap "$system" | sed -n 's/.*(\([a-z_A-Z]*\) MonoPosixHelper).*/\1/p' | grep -vx set_signal |
      sed 's/.*/  <dllentry dll="libMonoPosixHelper.so" name="&" target="&"\/>/'
    echo '  <dllentry dll="libc.so.6" name="set_signal" target="abs"/>'
    echo '</dllmap></configuration>'
  } > "$cfg/mono/assemblies/System/System.config"
  echo "$cfg"
}
export MONO_CFG_DIR=$(serial_config)

# Mono's SmtpClient speaks TLS 1.0 alone, which the machine's OpenSSL refuses unless told otherwise.
if ! pgrep -f "Smtp.dll" >/dev/null; then
  if [ ! -f "$STANDINS_DIR/smtp.pfx" ]; then
    (umask 077; openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=localhost -addext subjectAltName=DNS:localhost \
      -keyout "$STANDINS_DIR/smtp.key" -out "$STANDINS_DIR/smtp.pem" 2>/dev/null &&
      openssl pkcs12 -export -in "$STANDINS_DIR/smtp.pem" -inkey "$STANDINS_DIR/smtp.key" -out "$STANDINS_DIR/smtp.pfx" -passout pass:)
    cert-sync --quiet --user "$STANDINS_DIR/smtp.pem"
  fi
  printf 'openssl_conf = init\n[init]\nssl_conf = ssl\n[ssl]\nsystem_default = tls\n[tls]\nMinProtocol = TLSv1\nCipherString = DEFAULT@SECLEVEL=0\n' > "$STANDINS_DIR/openssl.cnf"
  dotnet build -v q -nologo -o "$STANDINS_DIR/smtp" "$here/Smtp" >/dev/null
  OPENSSL_CONF=$STANDINS_DIR/openssl.cnf dotnet "$STANDINS_DIR/smtp/Smtp.dll" "$STANDINS_DIR/smtp.pfx" >> "$STANDINS_DIR/smtp.log" 2>&1 &
fi

read -r pg_version pg_cluster pg_rest < <(pg_lsclusters -h | head -n 1)
case "$pg_rest" in *online*) ;; *) pg_ctlcluster "$pg_version" "$pg_cluster" start ;; esac
su postgres -c "psql -qtAc \"SELECT 1 FROM pg_roles WHERE rolname = 'moistroom'\"" | grep -q 1 ||
  su postgres -c "psql -qc \"CREATE ROLE moistroom LOGIN PASSWORD 'moistroom'\" && createdb -O moistroom moistroom"
PGPASSWORD=moistroom psql -q -h localhost -U moistroom moistroom -f "$here/DB2/db2-schema.sql" 2>&1 | grep -v NOTICE || true

sleep 1
"$@"
