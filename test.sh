#!/usr/bin/env bash
# Builds FrontEnd.sln and runs every test assembly with xunit's console runner under Mono and Xvfb.
# Prints "N passed, N failed"; exits non-zero when the build or any test fails.
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all

dotnet build FrontEnd.sln || exit 1

passed=0
failed=0
status=0
for assembly in tests/*/bin/Debug/net48/*.Tests.dll; do
    folder=$(dirname "$assembly")
    output=$(cd "$folder" && xvfb-run -a mono xunit.console.exe "$(basename "$assembly")" -noshadow < /dev/null 2>&1)
    [ $? -eq 0 ] || status=1
    echo "$output"
    summary=$(echo "$output" | grep -E "Total: [0-9]+" | tail -n 1)
    if [ -z "$summary" ]; then
        echo "no test summary from $assembly"
        status=1
        continue
    fi
    total=$(echo "$summary" | sed -E 's/.*Total: ([0-9]+).*/\1/')
    errors=$(echo "$summary" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
    fails=$(echo "$summary" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
    skipped=$(echo "$summary" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
    passed=$((passed + total - fails - skipped))
    failed=$((failed + fails + errors))
done

echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] || status=1
exit $status
