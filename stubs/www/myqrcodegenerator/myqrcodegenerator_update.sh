#!/bin/sh
# Update file of the web stand-in (stubs/): it only says that it ran.
echo "myqrcodegenerator update 1.11 ran"
echo "myqrcodegenerator update 1.11 ran" > "$(dirname "$0")/update_ran.txt"
