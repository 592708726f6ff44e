# Sourced by the scripts beside it: the Mono settings FlowViewer needs here (see README.md).
FV_ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
FV_TMP="${FV_TMP:-$(mktemp -d)}"
# Mono draws "Microsoft Sans Serif" with a wider font unless it is aliased to IPAGothic; the
# register table's "ＭＳ ゴシック" cells show only with the same alias.
cat > "$FV_TMP/fonts.conf" <<'XML'
<?xml version="1.0"?>
<!DOCTYPE fontconfig SYSTEM "fonts.dtd">
<fontconfig>
  <include ignore_missing="yes">/etc/fonts/fonts.conf</include>
  <alias binding="strong"><family>Microsoft Sans Serif</family><prefer><family>IPAGothic</family></prefer></alias>
  <alias binding="strong"><family>ＭＳ ゴシック</family><prefer><family>IPAGothic</family></prefer></alias>
</fontconfig>
XML
# System.IO.Ports cannot open a pty unless set_signal is mapped (the RTS/DTR ioctl).
sed 's|<dllmap dll="MonoPosixHelper"|<dllmap dll="MonoPosixHelper"><dllentry dll="libc.so.6" name="set_signal" target="abs"/></dllmap>\n&|' \
  /etc/mono/config > "$FV_TMP/mono.config"
export MONO_IOMAP=all FONTCONFIG_FILE="$FV_TMP/fonts.conf" MONO_CONFIG="$FV_TMP/mono.config"
