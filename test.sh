#!/usr/bin/env bash
# Builds the solution and runs every test (README's test command). Needs the .NET SDK, Mono,
# Xvfb, unixODBC with the MariaDB driver and MariaDB (.ci/run installs them); starts a private
# MariaDB server (db/start-mariadb.sh) for the tests and stops it at the end.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build All.slnx -v q -nologo -clp:ErrorsOnly
DBDIR="$(mktemp -d)"
eval "$(bash db/start-mariadb.sh -d "$DBDIR")"
trap 'bash db/start-mariadb.sh --stop -d "$DBDIR" >/dev/null 2>&1 || true' EXIT
xvfb-run -a dotnet test All.slnx --no-build -nologo 2>&1 | tee "$DBDIR/test.log"
status=${PIPESTATUS[0]}
# One closing line for the whole run: N passed, N failed
awk '/^(Passed|Failed)!/ { for (i = 1; i <= NF; i++) { if ($i == "Passed:") p += $(i+1); if ($i == "Failed:") f += $(i+1) } }
     END { printf "%d passed, %d failed\n", p, f }' "$DBDIR/test.log"
exit "$status"
