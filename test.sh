#!/bin/bash
# Builds everything, starts the stand-in service on a loopback port, runs the tests against it
# and exits with the test runner's status.
set -e
cd "$(dirname "$0")"
for project in src/*.vbproj stubs/*.vbproj tests/*.vbproj examples/*.vbproj; do
  dotnet build "$project" -nologo -v quiet
done
port="${CS_WCF_SERVICE_PORT:-8733}"
export CS_WCF_SERVICE_URL="http://127.0.0.1:$port/CS%20WCF%20Service/CS%20WCF%20Service.svc"
mono stubs/bin/Debug/net48/CSWCFServiceStub.exe "$CS_WCF_SERVICE_URL" &
stub=$!
trap 'kill $stub 2>/dev/null' EXIT
for _ in $(seq 60); do
  (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break
  sleep 0.5
done
log=$(mktemp)
set +e
mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
  tests/bin/Debug/net48/CSWCFServiceTests.dll | tee "$log"
status=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$log" |
  while read -r total errors failed skipped; do
    echo "tests: $((total - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
  done
exit "$status"
