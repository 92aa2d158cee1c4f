#!/usr/bin/env bash
# ./run.sh test                      build, start a MariaDB of the tests' own, run the tests
# ./run.sh start <screen> <user id>  build, start the program's MariaDB, run the program
set -euo pipefail
ROOT=$(cd "$(dirname "$0")" && pwd)
export MONO_IOMAP=all

install_packages() {
  local need=()
  command -v mono >/dev/null || need+=(mono-runtime)
  for p in libmono-system-windows-forms4.0-cil libmono-system-data4.0-cil \
           libmono-system-drawing4.0-cil libmono-system-xml-linq4.0-cil libmono-system-configuration4.0-cil libmono-system-transactions4.0-cil \
           libmono-system-runtime4.0-cil libmono-system-numerics4.0-cil libmono-system-management4.0-cil libmono-system-core4.0-cil \
           libmono-system-data-datasetextensions4.0-cil libmono-system-net-http4.0-cil libmono-system-io-compression4.0-cil \
           libmono-system-xml4.0-cil libmono-system-design4.0-cil libmono-system-web4.0-cil \
           xvfb xauth mariadb-server mariadb-client fonts-nanum; do
    dpkg -s "$p" >/dev/null 2>&1 || need+=("$p")
  done
  if [ ${#need[@]} -gt 0 ]; then
    echo "installing: ${need[*]}"
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
  fi
}

build() {
  dotnet build "$ROOT/tests/melriLin.Tests.vbproj" -nologo -v q -clp:ErrorsOnly
  # plug-in stand-ins are built next to melriLin.exe
  # the plug-in stand-ins (stubs/plugins/<Name>/<Name>.vbproj -> <Name>.dll), next to melriLin.exe and to the tests
  for p in "$ROOT"/stubs/plugins/*/*.vbproj; do
    [ -e "$p" ] || continue
    dotnet build "$p" -nologo -v q -clp:ErrorsOnly -o "$ROOT/bin"
    cp "$ROOT/bin/$(basename "$p" .vbproj).dll" "$ROOT/tests/bin/"
  done
  return 0
}

# start_db <data folder> <port>: a MariaDB server of our own on 127.0.0.1, loaded with db/ when new
start_db() {
  local dir=$1 port=$2 sock=$1/mysqld.sock
  mkdir -p "$dir"
  if [ ! -d "$dir/data/mysql" ]; then
    mariadb-install-db --no-defaults --datadir="$dir/data" --user="$(id -un)" --auth-root-authentication-method=normal --lower-case-table-names=1 >"$dir/install.log" 2>&1
  fi
  if ! mariadb --no-defaults -uroot --socket="$sock" -e "select 1" >/dev/null 2>&1; then
    mariadbd --no-defaults --datadir="$dir/data" --socket="$sock" --port="$port" --bind-address=127.0.0.1 \
      --user="$(id -un)" --pid-file="$dir/mysqld.pid" --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
      --lower-case-table-names=1 --sql-mode="" --log-error="$dir/error.log" >/dev/null 2>&1 &
    for _ in $(seq 60); do mariadb --no-defaults -uroot --socket="$sock" -e "select 1" >/dev/null 2>&1 && break; sleep 0.5; done
  fi
  SQL="mariadb --no-defaults -uroot --socket=$sock --default-character-set=utf8mb4"
  if [ -z "$($SQL -N -e "select 1 from information_schema.schemata where schema_name='cs2002'")" ]; then
    $SQL < "$ROOT/db/schema.sql"
    $SQL < "$ROOT/db/settings.sql"
  fi
  $SQL -e "CREATE USER IF NOT EXISTS 'melri'@'127.0.0.1' IDENTIFIED BY 'melri'; GRANT ALL ON *.* TO 'melri'@'127.0.0.1'"
}

# write_ini <folder> <port>: the connection settings the program reads beside its exe
write_ini() {
  printf '[DB]\r\nServer=127.0.0.1\r\nPort=%s\r\nUser=melri\r\nPassword=melri\r\n' "$2" > "$1/suclient.ini"
}

spare_port() { python3 -c 'import socket; s=socket.socket(); s.bind(("127.0.0.1",0)); print(s.getsockname()[1])'; }

with_display() { if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a -s "-screen 0 1680x1050x24" "$@"; fi; }

case "${1:-}" in
  test)
    install_packages; build
    dir=$(mktemp -d /tmp/melriLin-testdb.XXXX); port=$(spare_port)
    trap 'kill $(cat "$dir/mysqld.pid" 2>/dev/null) 2>/dev/null; rm -rf "$dir"' EXIT
    start_db "$dir" "$port"
    write_ini "$ROOT/tests/bin" "$port"
    out=$(mktemp)
    set +e
    (cd "$ROOT/tests/bin" && with_display mono xunit.console.exe melriLin.Tests.dll -parallel none -noshadow -noappdomain) 2>&1 | tee "$out"
    set -e
    line=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" "$out" | tail -1)
    total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line"); errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line")
    failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line"); skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
    rm -f "$out"
    [ -n "$line" ] || { echo "0 passed, 1 failed"; exit 1; }
    echo "$((total - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
    [ "$((failed + errors))" -eq 0 ] && [ "$total" -gt 0 ]
    ;;
  start)
    shift
    install_packages; build
    start_db "$ROOT/.data" "${MELRI_PORT:-3307}"
    write_ini "$ROOT/bin" "${MELRI_PORT:-3307}"
    cd "$ROOT/bin" && with_display mono melriLin.exe "$@"
    ;;
  *) echo "usage: $0 test | start <screen> <user id>"; exit 2 ;;
esac
