#!/usr/bin/env bash
# Stands in for RunServer.bat, which starts the synchronizer's Java server for the
# configurations given as arguments, one "product;dsn;user;password;dbtype" each.
# It appends what it was started with to RunServer.log beside itself: one line per start
# with the number of arguments, then one line per argument with its fields.
log="$(dirname "$0")/RunServer.log"
{
  echo "start: $# configuration(s)"
  for arg in "$@"; do
    IFS=';' read -r product dsn user password dbtype <<<"$arg"
    echo "product=$product dsn=$dsn user=$user password=$password dbtype=$dbtype"
  done
} >> "$log"
