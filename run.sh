#!/usr/bin/env bash
# bash run.sh test          installs what is missing, starts MariaDB and CUPS, loads db/, builds, runs the tests
# bash run.sh start [ID]    the same up to the build, then starts the program (as user ID, else the setting's)
set -e
cd "$(dirname "$0")"
need=""
for p in mono-complete mariadb-server xvfb xauth cups printer-driver-cups-pdf fonts-nanum poppler-utils; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
mysqladmin ping >/dev/null 2>&1 || service mariadb start >/dev/null
load() { # database
  if ! mysql -e "use $1" 2>/dev/null; then
    mysql -e "CREATE DATABASE $1 CHARACTER SET utf8mb4"
    cat db/*.sql | mysql "$1"
  fi
}
# The conversion (J2) keeps its backup of gcj in the database test.
mysql -e "CREATE DATABASE IF NOT EXISTS test CHARACTER SET utf8mb4;
          CREATE USER IF NOT EXISTS 'gansik'@'localhost' IDENTIFIED BY 'gansik';
          CREATE USER IF NOT EXISTS 'gansik'@'127.0.0.1' IDENTIFIED BY 'gansik';
          GRANT ALL ON \`gansik%\`.* TO 'gansik'@'localhost'; GRANT ALL ON \`gansik%\`.* TO 'gansik'@'127.0.0.1';
          GRANT ALL ON test.* TO 'gansik'@'localhost'; GRANT ALL ON test.* TO 'gansik'@'127.0.0.1';"
lpstat -r 2>/dev/null | grep -q "is running" || service cups start >/dev/null
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_noopt.ppd 2>/dev/null
lpadmin -d PDF
export MONO_IOMAP=all
case "$1" in
  test)
    mysql -e "DROP DATABASE IF EXISTS gansik_test"; load gansik_test
    dotnet build tests/mimeVia.Tests/mimeVia.Tests.vbproj -nologo -v q
    export XDG_DATA_HOME=$(mktemp -d)  # the tests keep their saved settings apart
    timeout 3000 xvfb-run -a -s "-screen 0 1400x1000x24" dotnet test tests/mimeVia.Tests/mimeVia.Tests.vbproj --no-build -nologo --logger "console;verbosity=normal" ;;
  start)
    load gansik
    dotnet build src/mimeVia.vbproj -nologo -v q
    exe=$(ls src/bin/*/net48/mimeVia.exe | head -1)
    if [ -n "$DISPLAY" ]; then mono "$exe" $2; else xvfb-run -a -s "-screen 0 1400x1000x24" mono "$exe" $2; fi ;;
  *) echo "usage: bash run.sh test|start [userID]"; exit 2 ;;
esac
