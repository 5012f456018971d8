#!/usr/bin/env bash
# Builds jalviDor into one program folder, puts the stand-ins of the programs it starts beside
# it, and starts it:  bash 059_jalviDor/run.sh [FOLDER]
# FOLDER (default: $HOME/jalviDor) keeps jalviDor.exe, lib/ (the *.sss configuration files),
# log/, iBSrvSyn.exe, RunServer.bat, MyLDAP.class and OAComponents/ between runs.
# The window opens on the display in DISPLAY, or under xvfb-run -a when there is none.
# Run and merge and split reach the databases through the ODBC DSNs of the odbc.ini that
# ODBCINI names; when it is unset, db/start-mariadb.sh starts MariaDB with its data in FOLDER/db
# (DSNs syncdb1 and syncdb2, user sync, password syncpw), which goes on running after the
# program ends: bash db/start-mariadb.sh --stop -d FOLDER/db stops it.
set -euo pipefail
repo="$(cd "$(dirname "$0")/.." && pwd)"
app="$(mkdir -p "${1:-$HOME/jalviDor}" && cd "${1:-$HOME/jalviDor}" && pwd)"
mkdir -p "$app/lib" "$app/OAComponents"

dotnet build -nologo -v q -clp:ErrorsOnly\;NoSummary -c Release "$repo/059_jalviDor/src/jalviDor.vbproj" -o "$app"
dotnet build -nologo -v q -clp:ErrorsOnly\;NoSummary -c Release "$repo/stubs/iBSrvSyn/iBSrvSyn.vbproj" -o "$app"
chmod +x "$app/iBSrvSyn.exe"   # found on PATH only when executable
install -m 755 "$repo/stubs/RunServer/RunServer.bat" "$app/"
javac -d "$app" "$repo/stubs/MyLDAP/MyLDAP.java"
install -m 755 "$repo/stubs/OAComponents/startEventDispatcher.bat" "$app/OAComponents/"
install -m 644 "$repo/stubs/OAComponents/eventdispatcher.properties" "$app/OAComponents/"
classes="$(mktemp -d)"
javac -d "$classes" "$repo/stubs/OAComponents/EventDispatcher.java"
jar cfe "$app/OAComponents/eventdispatcher.jar" EventDispatcher -C "$classes" .
rm -rf "$classes"

if [ -z "${ODBCINI:-}" ]; then
  eval "$(bash "$repo/db/start-mariadb.sh" -d "$app/db")"
fi

# Mono sizes each form by its font as measured here. Where Nimbus Sans (fonts-urw-base35, which
# ghostscript brings) stands in for the forms' Arial, Mono measures it 11 pixels high against the
# designers' 14, shrinks the forms to fit, and the labels' and buttons' texts no longer fit and are
# not drawn. Arial is given DejaVu Sans, the font that stands in for the labels' Tahoma.
cat > "$app/fonts.conf" <<'EOF'
<?xml version="1.0"?>
<fontconfig>
  <include ignore_missing="yes">/etc/fonts/fonts.conf</include>
  <match><test name="family"><string>Arial</string></test>
    <edit name="family" mode="assign" binding="strong"><string>DejaVu Sans</string></edit></match>
</fontconfig>
EOF

cd "$app"
# The program finds iBSrvSyn.exe, RunServer.bat and java on PATH, MyLDAP through CLASSPATH.
export MONO_IOMAP=all CLASSPATH="$app" PATH="$app:$PATH" FONTCONFIG_FILE="$app/fonts.conf"
if [ -n "${DISPLAY:-}" ]; then
  exec mono jalviDor.exe
else
  exec xvfb-run -a mono jalviDor.exe
fi
