# Starts the stand-ins that RaldeVio's runs and tests use, each on this machine, and stops them
# when the calling script exits. Sourced by .ci/run and stubs/run from the repository's root.
#   SQL Server   stubs/SqlServerStandIn on 127.0.0.1:1433, SQLite file $RALDEVIO_RUN/RaldeVio.sqlite
#   licence      stubs/LicenceStandIn on http://127.0.0.1:8731/ZENVODORCollHttp.svc/ (always refuses)
#   mail server  Debian's aiosmtpd on 127.0.0.1:25, printing what it receives to $RALDEVIO_RUN/mail.log
#   printer      CUPS with a CUPS-PDF queue named PDF as the default printer (PDFs land in ~/PDF)
RALDEVIO_RUN=${RALDEVIO_RUN:-/tmp/raldevio}
RALDEVIO_LICENCE_URL=http://127.0.0.1:8731/ZENVODORCollHttp.svc/
standin_pids=""

standins_build() {
    dotnet build stubs/SqlServerStandIn/SqlServerStandIn.vbproj -nologo -v q
    dotnet build stubs/LicenceStandIn/LicenceStandIn.vbproj -nologo -v q
}

wait_for_port() {
    for _ in $(seq 1 100); do
        (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null && return 0
        sleep 0.2
    done
    echo "nothing listens on port $1" >&2
    return 1
}

standins_stop() {
    [ -n "$standin_pids" ] && kill $standin_pids 2>/dev/null || true
}

standins_start() {
    mkdir -p "$RALDEVIO_RUN"
    mono stubs/SqlServerStandIn/bin/Debug/net48/SqlServerStandIn.exe 1433 "$RALDEVIO_RUN/RaldeVio.sqlite" \
        db/RaldeVio.sql stubs/DemoData.sql > "$RALDEVIO_RUN/sql.log" 2>&1 &
    standin_pids="$standin_pids $!"
    mono stubs/LicenceStandIn/bin/Debug/net48/LicenceStandIn.exe "$RALDEVIO_LICENCE_URL" > "$RALDEVIO_RUN/licence.log" 2>&1 &
    standin_pids="$standin_pids $!"
    PYTHONUNBUFFERED=1 /usr/bin/aiosmtpd -n -l 127.0.0.1:25 > "$RALDEVIO_RUN/mail.log" 2>&1 &
    standin_pids="$standin_pids $!"
    trap standins_stop EXIT

    pgrep -x cupsd > /dev/null || cupsd
    wait_for_port 631
    lpstat -v PDF > /dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
    lpoptions -d PDF > /dev/null

    wait_for_port 1433
    wait_for_port 8731
    wait_for_port 25
}
