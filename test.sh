#!/usr/bin/env bash
# Builds the program and its tests, starts what they need on a fresh database, runs them (README: "Tests").
source "$(dirname "$0")/services.sh" tests/gartaza.Tests.vbproj fresh
# Mono's file dialogs remember their last folder in ~/.mono/mwf_config and refuse to open where
# that folder is gone; the tests start them without that memory.
rm -f ~/.mono/mwf_config
cd build/tests
set +e
mono xunit.console.exe gartaza.Tests.dll -noshadow "$@" | tee xunit.log
rc=${PIPESTATUS[0]}
line=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' xunit.log | tail -1)
read -r total errors failed skipped <<<"$(echo "$line" | tr -dc '0-9 ' | tr -s ' ')"
echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed, ${skipped:-0} skipped"
exit $rc
