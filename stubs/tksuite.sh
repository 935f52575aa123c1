#!/bin/sh
# Stand-in for TK-Suite and the web browser: put in place under the exact URL that the add-in hands
# on (for example "tksuite:004912345678?call"), it records that name in started.txt.
echo "$0" >> started.txt
