#!/usr/bin/env bash
# Stands in for the hospital's database server: creates the databases (cs2002 = the hospital system, jinryo01/mis01
# = the treatment databases of site 01, certification = the central form server) and the program's MariaDB user
# ralrito/ralrito, then loads the program's own tables (src/Tables.sql), the central tables (stubs/db/central.sql with
# their DDL from src/Tables.sql), the hospital system's tables (stubs/db/hospital.sql) and the try data
# (stubs/db/data.sql, form0101.sql, forms.sql). Runs as root over the socket; running it twice is harmless.
set -euo pipefail
cd "$(dirname "$0")/../.."
db() { mariadb --default-character-set=utf8mb4 "$@"; }
for d in cs2002 jinryo01 mis01 certification; do
  db -e "CREATE DATABASE IF NOT EXISTS $d CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci"
done
for h in localhost 127.0.0.1; do
  db -e "CREATE USER IF NOT EXISTS 'ralrito'@'$h' IDENTIFIED BY 'ralrito';
         ALTER USER 'ralrito'@'$h' IDENTIFIED BY 'ralrito';
         GRANT ALL PRIVILEGES ON *.* TO 'ralrito'@'$h'"
done
db cs2002 < src/Tables.sql
{ cat stubs/db/central.sql
  awk '/^CREATE TABLE IF NOT EXISTS (certificateform|certificateformattr|certificateattr|certificateattrsitem) \(/ {on=1}
       on {print} on && /;[ \t]*$/ {on=0}' src/Tables.sql
} | db certification
db cs2002 < stubs/db/hospital.sql
db cs2002 < stubs/db/data.sql
db < stubs/db/form0101.sql
db < stubs/db/forms.sql
echo "databases ready: cs2002, jinryo01, mis01, certification (user ralrito)"
