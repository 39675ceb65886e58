#!/bin/sh
# Readies this machine for the SMTP stand-in, once: a certificate for smtp.gmail.com in
# ~/.postpromoter (made with openssl), trusted by Mono beside the system's authorities (cert-sync),
# and smtp.gmail.com pointed at 127.0.0.1 in /etc/hosts.
set -e
dir="$HOME/.postpromoter"
if [ ! -f "$dir/smtp.gmail.com.pfx" ]; then
    mkdir -p "$dir"
    openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=smtp.gmail.com" \
        -addext "subjectAltName=DNS:smtp.gmail.com" -keyout "$dir/smtp.gmail.com.key" -out "$dir/smtp.gmail.com.crt" 2>/dev/null
    openssl pkcs12 -export -in "$dir/smtp.gmail.com.crt" -inkey "$dir/smtp.gmail.com.key" -out "$dir/smtp.gmail.com.pfx" -passout pass: \
        -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1
    cat /etc/ssl/certs/ca-certificates.crt "$dir/smtp.gmail.com.crt" > "$dir/trust.crt"
    cert-sync --quiet --user "$dir/trust.crt"
fi
grep -q " smtp.gmail.com$" /etc/hosts || echo "127.0.0.1 smtp.gmail.com" >> /etc/hosts
