#!/usr/bin/env bash
# Gives the machine a local printer, as the print jobs need one: Mono lists the installed printers
# from CUPS (PrinterSettings.InstalledPrinters), and the program checks that list before page setup
# and preview. Installs CUPS and the PDF printer driver from Debian if missing, starts cupsd if it
# isn't running and adds a PDF queue made the default, each job to its own file. Safe to run
# again; quiet unless it fails.
set -euo pipefail
queue="${1:-PDF}"
if ! command -v cupsd >/dev/null || [ ! -e /usr/lib/cups/backend/cups-pdf ]; then
    export DEBIAN_FRONTEND=noninteractive
    apt-get install -y -qq cups printer-driver-cups-pdf >/dev/null 2>&1 ||
        { apt-get update -qq && apt-get install -y -qq cups printer-driver-cups-pdf >/dev/null; }
fi
if ! lpstat -r 2>/dev/null | grep -q 'is running'; then
    mkdir -p /run/cups
    cupsd
    for _ in $(seq 50); do lpstat -r 2>/dev/null | grep -q 'is running' && break; sleep 0.2; done
fi
if ! lpstat -p "$queue" >/dev/null 2>&1; then
    ppd=$(lpinfo -m 2>/dev/null | awk '/CUPS-PDF/ { print $1; exit }')
    # lpadmin warns that drivers are deprecated; only a failure is shown.
    out=$(lpadmin -p "$queue" -E -v cups-pdf:/ -m "${ppd:-raw}" 2>&1) || { echo "$out" >&2; exit 1; }
    lpadmin -d "$queue"
fi
# cups-pdf names every job alike, so each print would replace the last PDF; Label 1 puts the job
# number in front of each file's name (the backend reads its configuration at every job).
sed -i 's/^#\?Label .*/Label 1/' /etc/cups/cups-pdf.conf
