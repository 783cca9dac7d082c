#!/bin/bash
# Printer stand-in for 003_NotepadApplication2: a real printer can't be had here, so this
# starts Debian's CUPS and makes a cups-pdf queue the default printer; a print comes out as
# a PDF under ~/PDF. Run as root; safe to run again.
set -e
cupsd 2>/dev/null || true
until lpstat -r >/dev/null 2>&1; do sleep 1; done
lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
