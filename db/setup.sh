#!/usr/bin/env bash
# Creates the database and its user on the local MariaDB, then loads the schema (db/tables),
# the procedures (db/procedures) and the sample rows (db/data). Safe to run again: it starts afresh.
# Usage: bash db/setup.sh [database-name]   (default: the name in Its/ItsAppBase/ItsAppBase.ini)
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
ini="$here/../Its/ItsAppBase/ItsAppBase.ini"
val() { sed -n "s/^$1=//p" "$ini" | tr -d '\r'; }
db=${1:-$(val Database)}
user=$(val User); pass=$(val Password)
root=(mariadb --default-character-set=utf8mb4 -uroot)
"${root[@]}" <<SQL
DROP DATABASE IF EXISTS \`$db\`;
CREATE DATABASE \`$db\` CHARACTER SET utf8mb4 COLLATE utf8mb4_unicode_ci;
CREATE USER IF NOT EXISTS '$user'@'localhost' IDENTIFIED BY '$pass';
CREATE USER IF NOT EXISTS '$user'@'127.0.0.1' IDENTIFIED BY '$pass';
GRANT ALL PRIVILEGES ON \`$db\`.* TO '$user'@'localhost';
GRANT ALL PRIVILEGES ON \`$db\`.* TO '$user'@'127.0.0.1';
FLUSH PRIVILEGES;
SQL
for dir in tables procedures data; do
  for f in "$here/$dir"/*.sql; do
    [ -e "$f" ] || continue
    "${root[@]}" "$db" < "$f" || { echo "db/setup.sh: failed in $f" >&2; exit 1; }
  done
done
echo "db/setup.sh: database $db ready"
