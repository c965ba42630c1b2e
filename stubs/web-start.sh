#!/bin/bash
# Stand-in for the program's web hosts: maps their names to 127.0.0.1 in /etc/hosts and starts
# WebStub (time-zone update service, route map renderer, pinged hosts) on loopback port 80.
# Needs root (port 80, /etc/hosts). Log: /tmp/webstub.log
set -e
here="$(cd "$(dirname "$0")" && pwd)"
for h in www.planner-updates.example www.gcmap.com www.qp-updates.example www.planner-support.example www.flightroutes.example; do
  grep -qE "^127\.0\.0\.1[[:space:]].*\b$h\b" /etc/hosts || echo "127.0.0.1 $h" >> /etc/hosts
done
exe="$here/WebStub/bin/Release/net48/WebStub.exe"
[ -f "$exe" ] || dotnet build -c Release "$here/WebStub/WebStub.vbproj" >/tmp/webstub-build.log
if curl -s -o /dev/null -m 2 http://www.qp-updates.example/; then echo "WebStub already answers"; exit 0; fi
nohup mono "$exe" >>/tmp/webstub.log 2>&1 &
for i in $(seq 1 30); do
  curl -s -o /dev/null -m 2 http://www.qp-updates.example/ && { echo "WebStub answers (pid $!)"; exit 0; }
  sleep 1
done
echo "WebStub did not answer; see /tmp/webstub.log" >&2
exit 1
