#!/bin/bash
# Starts one program of the suite: ./start.sh 001|002|003   (./start.sh db only prepares the database)
# Starts MariaDB, creates the database and its user, loads 002_NorriLia0/db/, builds the program,
# writes M_CONNECT.dll beside it and the HKCU\SOFTWARE\POSAPP values an installer sets, and runs it.
set -e
cd "$(dirname "$0")"
ROOT=$(pwd)
DB_NAME=${POS_DB:-posdb}
CONN="Server=127.0.0.1;Port=3306;Database=$DB_NAME;User ID=pos;Password=pos;AllowUserVariables=true;ConvertZeroDateTime=true"

start_db() {
    if ! mysqladmin ping >/dev/null 2>&1; then
        (service mariadb start || (mysqld_safe >/dev/null 2>&1 &)) >/dev/null 2>&1
        for _ in $(seq 1 30); do mysqladmin ping >/dev/null 2>&1 && break; sleep 1; done
    fi
    mariadb -uroot -e "CREATE DATABASE IF NOT EXISTS \`$DB_NAME\`;
        CREATE USER IF NOT EXISTS 'pos'@'localhost' IDENTIFIED BY 'pos';
        CREATE USER IF NOT EXISTS 'pos'@'127.0.0.1' IDENTIFIED BY 'pos';
        GRANT ALL ON *.* TO 'pos'@'localhost'; GRANT ALL ON *.* TO 'pos'@'127.0.0.1';"
    local d=002_NorriLia0/db
    for f in $d/schema.sql $d/schema_*.sql $d/procedures.sql $d/procedures_*.sql $d/seed.sql $d/seed_*.sql; do
        if [ -f "$f" ]; then mariadb -uroot "$DB_NAME" < "$f"; fi
    done
}

# Registry values under HKCU\SOFTWARE\POSAPP (Mono keeps HKCU in ~/.mono/registry).
write_registry() {
    local dir="$HOME/.mono/registry/CurrentUser/software/posapp" log="${POS_LOGPATH:-$ROOT/logs}"
    mkdir -p "$dir" "$log"
    {
        echo "<values>"
        echo "<value name=\"LogPath\" type=\"string\">$log</value>"
        echo "<value name=\"WebId\" type=\"string\">${POS_WEBID-1}</value>"
        echo "<value name=\"DB\" type=\"string\">1</value>"
        echo "<value name=\"ServerClient\" type=\"string\">SERVER</value>"
        echo "<value name=\"DataBase\" type=\"string\">$DB_NAME</value>"
        echo "<value name=\"Rest_Name\" type=\"string\">${POS_SHOPNAME:-Shop}</value>"
        echo "<value name=\"Conn\" type=\"string\">$CONN</value>"
        echo "</values>"
    } > "$dir/values.xml"
    # The (empty) key 001's "Activate" stores the key text under.
    mkdir -p "$HOME/.mono/registry/CurrentUser/software/osbin/v2"
}

case "$1" in
    001) PROJ=001_Activation/src/Activation ;;
    002) PROJ=002_NorriLia0/src/NorriLia0 ;;
    003) PROJ=003_MiroRio/src/MiroRio ;;
    db) start_db; write_registry; exit 0 ;;
    *) echo "usage: $0 001|002|003|db" >&2; exit 2 ;;
esac
start_db
write_registry
OUT=$(dirname "$PROJ")/bin/Debug/net48
# The activation tool lives in the shop program's LayOut folder, where its SerSettings.xml is read.
[ "$1" = 001 ] && OUT=002_NorriLia0/src/bin/Debug/net48/LayOut
dotnet build "$PROJ.vbproj" -nologo -v q -o "$OUT"
echo "$CONN" > "$OUT/M_CONNECT.dll"
cd "$OUT"
MONO_IOMAP=all exec mono "$(basename "$PROJ").exe"
