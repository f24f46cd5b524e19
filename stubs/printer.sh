#!/bin/sh
# Stand-in for a printer: a raw CUPS queue, CalsaNoPrinter, made the default, that sends every
# job to /dev/null. Mono lists it as an installed printer; a printed job's data stays in
# /var/spool/cups (files d*-001), and `lpstat -W completed -o` lists the jobs. Needs root.
grep -q '^FileDevice Yes' /etc/cups/cups-files.conf || echo 'FileDevice Yes' >> /etc/cups/cups-files.conf
lpstat -r | grep -q 'is running' || cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r | grep -q 'is running' && break; sleep 1; done
lpadmin -p CalsaNoPrinter -E -v file:///dev/null -m raw 2> /dev/null
lpadmin -d CalsaNoPrinter
