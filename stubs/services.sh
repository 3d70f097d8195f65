#!/usr/bin/env bash
# Starts what the program runs on, as the hospital's machines would have it: MariaDB (lower_case_table_names=1, utf8mb4),
# an X display (Xvfb :99, 1920x1080 as a hospital PC) with a window manager (openbox) and CUPS with the PDF queue that
# stands in for the paper printer. Running it twice is harmless.
cnf=/etc/mysql/mariadb.conf.d/99-ralrito.cnf
if [ ! -f "$cnf" ]; then
  printf '[mysqld]\nlower_case_table_names=1\ncharacter-set-server=utf8mb4\ncollation-server=utf8mb4_general_ci\n' > "$cnf"
fi
if ! mariadb-admin ping >/dev/null 2>&1; then
  mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
  (mariadbd-safe >/dev/null 2>&1 &)
  for i in $(seq 1 60); do mariadb-admin ping >/dev/null 2>&1 && break; sleep 1; done
  mariadb-admin ping >/dev/null 2>&1 || { echo "MariaDB did not start"; exit 1; }
fi
if ! xdpyinfo -display :99 >/dev/null 2>&1; then
  (Xvfb :99 -screen 0 1920x1080x24 >/dev/null 2>&1 &)
  for i in $(seq 1 20); do xdpyinfo -display :99 >/dev/null 2>&1 && break; sleep 0.5; done
fi
pgrep -x openbox >/dev/null || { (DISPLAY=:99 openbox >/dev/null 2>&1 &); sleep 1; }
if ! lpstat -r >/dev/null 2>&1 || lpstat -r | grep -q "not running"; then
  (cupsd >/dev/null 2>&1); sleep 1
fi
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
exit 0
