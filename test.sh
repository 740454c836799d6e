#!/usr/bin/env bash
# Builds every project and runs every test project: the README's test command, which .ci/run runs.
# Each test (each test method, with all its cases) runs in a test host of its own: Mono 6.8 aborts a
# test host that has started and stopped the add-in with its Windows Forms many times over (SGen
# "no object of size ..." in a collection). Should a test host crash (or hang, or a test fail with
# System.OutOfMemoryException) all the same, that test is run again, seven times at most. The damage
# has also been seen to make a test fail otherwise (once in some hundred runs): a failed test is run
# again too, and counts as failed when it fails three times.
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build AuthoringPro.slnx -nologo -v q || exit 1
passed=0; failed=0; crashed=0; limit=120
log=$(mktemp)
for project in $(dotnet sln AuthoringPro.slnx list | grep -E '\.Tests\.(cs|vb)proj$'); do
  tests=$(dotnet test "$project" --no-build --list-tests 2>/dev/null |
    awk '/^    [A-Za-z_]/ { n = $1; sub(/\(.*/, "", n); print n }' | sort -u)
  for test in $tests; do
    failures=0
    for try in 1 2 3 4 5 6 7 8; do
      # In a session of its own, so that a test host still running after $limit seconds (Mono has
      # also been seen to hang in one) is stopped with its Xvfb; that counts as a crash.
      setsid xvfb-run -a dotnet test "$project" --no-build --filter "FullyQualifiedName=$test" > "$log" 2>&1 &
      pid=$!
      ( sleep "$limit"; kill -KILL -- -"$pid" 2> /dev/null ) &
      watchdog=$!
      wait "$pid"; rc=$?
      kill "$watchdog" 2> /dev/null; wait "$watchdog" 2> /dev/null
      [ "$rc" -eq 137 ] && echo "Test host process crashed: stopped after $limit s" >> "$log"
      # The same damage also shows as a failed allocation of a garbage size in a test's own code.
      grep -q "System.OutOfMemoryException" "$log" && echo "Test host process crashed: out of memory" >> "$log"
      cat "$log"
      if grep -q "Test host process crashed" "$log"; then
        echo "test.sh: the test host of $test crashed (try $try)"
      elif grep -qE 'Failed: +[1-9]' "$log" && [ "$failures" -lt 2 ]; then
        failures=$((failures + 1))
        echo "test.sh: $test failed (try $try); it counts as failed when it fails three times"
      else
        break
      fi
    done
    if grep -q "Test host process crashed" "$log"; then crashed=$((crashed + 1)); fi
    p=$(grep -oE 'Passed: +[0-9]+' "$log" | tail -1 | grep -oE '[0-9]+'); f=$(grep -oE 'Failed: +[0-9]+' "$log" | tail -1 | grep -oE '[0-9]+')
    passed=$((passed + ${p:-0})); failed=$((failed + ${f:-0}))
  done
done
rm -f "$log"
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] && [ "$crashed" -eq 0 ] && [ "$passed" -gt 0 ]
