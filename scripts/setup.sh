#!/usr/bin/env bash
# 実行に必要なもの（Mono, Xvfb ほか Debian パッケージ）を、無いときだけ入れます。
set -e
need=()
command -v mono >/dev/null || need+=(mono-devel)
[ -f /usr/lib/mono/4.5/Mono.Data.Sqlite.dll ] || need+=(libmono-sqlite4.0-cil)
[ -e /usr/lib/libgdiplus.so ] || [ -e /usr/lib/libgdiplus.so.0 ] || ls /usr/lib/*/libgdiplus.so* >/dev/null 2>&1 || need+=(libgdiplus)
command -v xvfb-run >/dev/null || need+=(xvfb xauth)
command -v sqlite3 >/dev/null || need+=(sqlite3)
command -v pdftoppm >/dev/null || need+=(poppler-utils)
command -v import >/dev/null || need+=(imagemagick)
fc-list 2>/dev/null | grep -qi 'IPAGothic' || need+=(fonts-ipafont-gothic)
command -v ping >/dev/null || need+=(iputils-ping)
[ -e /usr/sbin/cupsd ] || need+=(cups)
[ -e /usr/lib/cups/backend/cups-pdf ] || need+=(printer-driver-cups-pdf)
SUDO=; [ "$(id -u)" = 0 ] || SUDO=sudo
if [ ${#need[@]} -gt 0 ]; then
  $SUDO env DEBIAN_FRONTEND=noninteractive apt-get update -qq
  $SUDO env DEBIAN_FRONTEND=noninteractive apt-get install -y -qq --no-install-recommends "${need[@]}" >/dev/null
fi
# 利用者の機械と同じく既定のプリンターを置きます（PDF プリンター cups-pdf、出力は ~/PDF）。
lpstat -r 2>/dev/null | grep -q 'is running' || $SUDO cupsd
lpstat -p PDF >/dev/null 2>&1 || $SUDO lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
lpstat -d 2>/dev/null | grep -q ': PDF$' || $SUDO lpadmin -d PDF
# 画面・帳票の Windows 日本語フォント名を、寸法の同じ IPA フォントに読み替えます。
conf=${XDG_CONFIG_HOME:-$HOME/.config}/fontconfig/conf.d/60-galvetor-fonts.conf
cmp -s "$(dirname "$0")/fonts.conf" "$conf" || { mkdir -p "$(dirname "$conf")"; cp "$(dirname "$0")/fonts.conf" "$conf"; }
