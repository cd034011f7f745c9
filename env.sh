# Sourced by run.sh and test.sh: the environment the program needs under Mono.
# Mono keeps HKCU in ~/.mono/registry; Module2 reads the display setting AppliedDPI from it once.
# The trial counter (software/vb and vba program settings/registry duster) is never touched here.
dpi="$HOME/.mono/registry/CurrentUser/control panel/desktop/windowmetrics"
if [ ! -f "$dpi/values.xml" ]; then
  mkdir -p "$dpi"
  echo '<values><value name="AppliedDPI" type="int">96</value></values>' > "$dpi/values.xml"
fi
export MONO_IOMAP=all
export PATH="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)/stubs:$PATH"
