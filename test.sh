#!/usr/bin/env bash
# Builds the solution and runs every test (README's test command). Needs Mono, Xvfb,
# unixODBC with the MariaDB driver and MariaDB (.ci/run installs them).
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build All.slnx -v q -nologo
xvfb-run -a dotnet test All.slnx --no-build -v q -nologo
