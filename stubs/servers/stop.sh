#!/bin/bash
# Stops the stand-in servers that start.sh started.
exec bash "$(dirname "$0")/start.sh" stop
