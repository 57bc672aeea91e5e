#!/bin/bash
# A PDF printer on this machine (CUPS + cups-pdf): Mono's printing and page set-up need an
# installed printer, where .NET on Windows has one. Idempotent.
if ! pgrep -x cupsd >/dev/null; then
    cupsd
    for i in $(seq 20); do lpstat -r >/dev/null 2>&1 && break; sleep 0.5; done
fi
if ! lpstat -p PDF >/dev/null 2>&1; then
    lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
    lpadmin -d PDF
fi
