#!/usr/bin/env bash
# The label printer for 002's tests and tries: CUPS queue ETIQUETAS (the printer of plant 1 in
# database/seed/040_inventory.sql), a raw queue whose device writes each job to /var/tmp/ETIQUETAS.prn
# (a CUPS file: device passes no raw job on, so a small backend "tofile" does the writing).
# Needs the Debian package cups; starts cupsd when it is not running.
set -e
cat > /usr/lib/cups/backend/tofile <<'SH'
#!/bin/sh
[ $# -eq 0 ] && { echo 'direct tofile "Unknown" "Writes each job to a file"'; exit 0; }
if [ -n "$6" ]; then cat "$6" > "${DEVICE_URI#tofile:}"; else cat > "${DEVICE_URI#tofile:}"; fi
SH
chmod 0700 /usr/lib/cups/backend/tofile
if ! lpstat -r 2>/dev/null | grep -q 'is running'; then
    cupsd
    for i in $(seq 1 30); do lpstat -r 2>/dev/null | grep -q 'is running' && break; sleep 1; done
fi
lpadmin -p ETIQUETAS -E -v tofile:/var/tmp/ETIQUETAS.prn -m raw 2>/dev/null
cupsenable ETIQUETAS
cupsaccept ETIQUETAS
