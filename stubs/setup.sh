#!/bin/sh
# Readies this machine for the stand-ins, once: a certificate for the hosts that they answer for over
# TLS (smtp.gmail.com, postsoft.example, www.remotehelp.example) in ~/.postpromoter, made with openssl
# and trusted by Mono beside the system's authorities (cert-sync), and smtp.gmail.com pointed at
# 127.0.0.1 in /etc/hosts.
set -e
dir="$HOME/.postpromoter"
if [ ! -f "$dir/standin.pfx" ]; then
    mkdir -p "$dir"
    openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=stand-ins" \
        -addext "subjectAltName=DNS:smtp.gmail.com,DNS:postsoft.example,DNS:www.remotehelp.example" \
        -keyout "$dir/standin.key" -out "$dir/standin.crt" 2>/dev/null
    openssl pkcs12 -export -in "$dir/standin.crt" -inkey "$dir/standin.key" -out "$dir/standin.pfx" -passout pass: \
        -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1
    cat /etc/ssl/certs/ca-certificates.crt "$dir/standin.crt" > "$dir/trust.crt"
    cert-sync --quiet --user "$dir/trust.crt"
fi
grep -q " smtp.gmail.com$" /etc/hosts || echo "127.0.0.1 smtp.gmail.com" >> /etc/hosts
