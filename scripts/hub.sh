#!/usr/bin/env bash
# Sourced by start.sh and test.sh: starts the hub stand-in on 127.0.0.1:$HUB_PORT, points
# http_proxy at it and stops it when the calling script ends.
HUB_PORT=${HUB_PORT:-8089}
mono "$PWD/stubs/HubService/bin/Debug/net48/HubService.exe" "$HUB_PORT" &
hub_pid=$!
trap 'kill $hub_pid 2>/dev/null' EXIT
for i in $(seq 50); do (echo > "/dev/tcp/127.0.0.1/$HUB_PORT") 2>/dev/null && break; sleep 0.2; done
export http_proxy=http://127.0.0.1:$HUB_PORT
