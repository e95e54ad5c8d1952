# Sourced by start.sh and tests/run.sh: the MariaDB server, the working folder and the display the
# program needs. REPO is the checkout's root.
DB_PASSWORD=belreza
DB_DIR=${BELREZA_DB_DIR:-$REPO/.db}
export BELREZA_WORK=${BELREZA_WORK:-$REPO/run}
WORK=$BELREZA_WORK

db_up() { mysqladmin -h 127.0.0.1 -u root -p"$DB_PASSWORD" ping >/dev/null 2>&1; }

if ! db_up; then
  if [ ! -d "$DB_DIR/mysql" ]; then
    mkdir -p "$DB_DIR"
    mysql_install_db --datadir="$DB_DIR" --user=root --auth-root-authentication-method=normal >"$DB_DIR.log" 2>&1
    FIRST=1
  fi
  mariadbd --datadir="$DB_DIR" --user=root --bind-address=127.0.0.1 --port=3306 \
    --socket="$DB_DIR/mysqld.sock" --lower_case_table_names=1 --skip-log-bin >>"$DB_DIR.log" 2>&1 &
  for i in $(seq 60); do [ -S "$DB_DIR/mysqld.sock" ] && break; sleep 1; done
  if [ -n "$FIRST" ]; then
    mysql -S "$DB_DIR/mysqld.sock" -u root -e "ALTER USER root@localhost IDENTIFIED VIA mysql_native_password USING PASSWORD('$DB_PASSWORD');"
  fi
  for i in $(seq 30); do db_up && break; sleep 1; done
fi

mkdir -p "$WORK/c:/infoBELREZA" "$WORK/c:/Informes"
# Windows finds a file whatever the case of its name; this file system does not. The code writes
# PRUDSC_1.dp and reads pruDSC_1.dp (likewise _2, and c:\informes for c:\Informes): link the two names.
for n in 1 2; do ln -sfn PRUDSC_$n.dp "$WORK/c:/infoBELREZA/pruDSC_$n.dp"; done
[ -e "$WORK/c:/informes" ] || ln -s Informes "$WORK/c:/informes"
# Stand-in for the fingerprint reader's file, which the reader's own software keeps and the code
# deletes with the database: an empty DSChubc.fdb where there is none.
[ -e "$WORK/c:/infoBELREZA/DSChubc.fdb" ] || : > "$WORK/c:/infoBELREZA/DSChubc.fdb"
export MONO_IOMAP=all
export MONO_HELP_VIEWER=hh.exe
export PATH="$REPO/stubs/path:$PATH"
# Stand-in for the Windows library user32 (stubs/user32.c), built here when missing or older than its
# source. Mono looks for lib<name>.so on LD_LIBRARY_PATH, case-sensitively: the code names "user32",
# "user32.dll" (found as libuser32.so) and "User32".
LIB=$REPO/stubs/lib
if [ ! "$LIB/libuser32.so" -nt "$REPO/stubs/user32.c" ]; then
  mkdir -p "$LIB" && gcc -shared -fPIC -O2 -o "$LIB/libuser32.so" "$REPO/stubs/user32.c" -lX11
  ln -sfn libuser32.so "$LIB/libUser32.so"
fi
export LD_LIBRARY_PATH="$LIB${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
if [ -z "$DISPLAY" ]; then
  # Xvfb finds a free display itself and writes its number once it takes connections. The file is
  # opened by the background job, after this shell may look at it: remove an earlier run's number first.
  rm -f "$WORK/display"
  Xvfb -displayfd 3 -screen 0 1280x1024x24 3>"$WORK/display" >/dev/null 2>&1 &
  trap "kill $! 2>/dev/null" EXIT
  for i in $(seq 600); do [ -s "$WORK/display" ] && break; sleep 0.1; done
  export DISPLAY=:$(cat "$WORK/display")
fi
