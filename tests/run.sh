#!/usr/bin/env bash
# Builds the wizard, its stand-ins and its tests, then runs the tests under Xvfb with the
# licence-server stand-in listening, in a licence folder of their own (XDG_CONFIG_HOME).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/ActivateWizard.Tests
dotnet build stubs/LicenseServer
mono stubs/LicenseServer/bin/Debug/net48/LicenseServer.exe &
server=$!
export XDG_CONFIG_HOME=$(mktemp -d) MONO_IOMAP=all
trap 'kill $server; rm -rf "$XDG_CONFIG_HOME"' EXIT
until (exec 3<>/dev/tcp/localhost/8731) 2>/dev/null; do sleep 0.2; done
xvfb-run -a mono tests/ActivateWizard.Tests/bin/Debug/net48/ActivateWizard.Tests.exe
