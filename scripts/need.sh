# Sourced by test.sh and run.sh: collects the Debian packages whose command is missing and
# installs them in one go.
MISSING=""
SUDO=""
[ "$(id -u)" -ne 0 ] && SUDO="sudo"
need() {
    command -v "$1" >/dev/null 2>&1 || MISSING="$MISSING $2"
}
install_needed() {
    [ -z "$MISSING" ] && return 0
    $SUDO apt-get update -qq
    DEBIAN_FRONTEND=noninteractive $SUDO apt-get install -y -qq $MISSING >/dev/null
    MISSING=""
}
