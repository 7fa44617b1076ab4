#!/usr/bin/env bash
# Stand-ins for the parts of a user's desktop that the Creating Controls program uses and a bare
# X server lacks, from Debian's packages; run as root. Not the program's own code:
# - a printer: CUPS with a default queue "discard" whose device is the null device, so that
#   Print Preview has a printer to lay its blank page out for;
# - a font that Mono takes for "Microsoft Sans Serif" and that fits the calendar's day cells
#   (with the default DejaVu Sans, Mono's MonthCalendar draws no day numbers);
# - with an X display in DISPLAY, a system tray (trayer) to hold the tray icon.
set -eu
need=()
for package in cups-daemon cups-client fonts-liberation ${DISPLAY:+trayer}; do
  dpkg-query -W -f='${Status}' "$package" 2>/dev/null | grep -q 'ok installed' || need+=("$package")
done
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi

grep -q '^FileDevice Yes' /etc/cups/cups-files.conf || echo 'FileDevice Yes' >> /etc/cups/cups-files.conf
# Start cupsd unless one answers; pidof, unlike pgrep, passes over an ended cupsd that is left
# unreaped (as after a session's processes are ended, before CI), and one still shutting down is
# waited for.
for _ in $(seq 50); do
  lpstat -r 2>/dev/null | grep -q 'is running' && break
  pidof cupsd >/dev/null || cupsd
  sleep 0.2
done
lpadmin -p discard -E -v file:/dev/null
lpadmin -d discard

cat > /etc/fonts/conf.d/99-microsoft-sans-serif.conf <<'CONF'
<?xml version="1.0"?>
<!DOCTYPE fontconfig SYSTEM "fonts.dtd">
<fontconfig>
  <alias binding="same"><family>Microsoft Sans Serif</family><prefer><family>Liberation Sans</family></prefer></alias>
</fontconfig>
CONF

if [ -n "${DISPLAY:-}" ] && ! pidof trayer >/dev/null; then
  trayer --edge top --align right --widthtype request --height 24 >/dev/null 2>&1 &
fi
