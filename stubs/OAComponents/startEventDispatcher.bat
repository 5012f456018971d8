#!/usr/bin/env bash
# Stands in for startEventDispatcher.bat, copied by jalviDor into OAComponents/<publisher>/
# with eventdispatcher.jar and its filled-in eventdispatcher.properties: starts the dispatcher
# in that folder.
cd "$(dirname "$0")" && exec java -jar eventdispatcher.jar eventdispatcher.properties
