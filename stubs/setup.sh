#!/bin/sh
# Sets up the stand-ins the program's printing runs through: builds the spooler stand-in
# (winspool/libwinspool.Drv.so), installs the milling machine backend (mdx), starts cupsd unless
# it runs, and adds the raw queues MDX-20 and MDX-40, whose jobs land in /tmp/mdx/<queue>.
set -e
cd "$(dirname "$0")"
gcc -shared -fPIC -o winspool/libwinspool.Drv.so winspool/winspool.c -lcups
install -m 700 mdx /usr/lib/cups/backend/mdx
lpstat -r | grep -qx "scheduler is running" || cupsd
for q in MDX-20 MDX-40; do
    lpadmin -p $q -E -v mdx:/tmp/mdx
done
