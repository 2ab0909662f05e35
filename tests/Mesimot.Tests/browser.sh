#!/bin/sh
# Stands in for the desktop's web browser in the tests ($BROWSER): records each address it is given.
echo "$1" >> "$BROWSER_LOG"
