#!/usr/bin/env bash
# Builds and starts the site as start.sh does, runs the tests against it, then stops what it started.
cd "$(dirname "$0")"

./start.sh &
trap 'kill $!; wait' EXIT

for i in $(seq 300); do
    (: </dev/tcp/127.0.0.1/8080 && : </dev/tcp/127.0.0.1/9000) 2>/dev/null && break
    kill -0 $! || exit 1
    sleep 1
done

dotnet test tests
