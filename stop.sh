#!/bin/bash
# Stops what start.sh started.
cd "$(dirname "$0")"
kill $(cat run/nginx.pid run/fastcgi.pid)
service mariadb stop
