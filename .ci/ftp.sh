#!/bin/bash
# Starts the local FTP server the FTP jobs and tests talk to: vsftpd from Debian on 127.0.0.1:21,
# plain FTP and explicit TLS (AUTH TLS), one virtual login "aero" (the user named in
# 001_Project1/src/AppFiles/ftpserver.txt) that is accepted with any password, rooted at
# /srv/aeroftp with the folder tree the code uses. Run as root; safe to run again.
set -e
ROOT=/srv/aeroftp
CONF=/etc/vsftpd-aero.conf
CERT=/etc/ssl/certs/aeroftp-local.pem
KEY=/etc/ssl/private/aeroftp-local.key

if ! command -v vsftpd >/dev/null || ! command -v openssl >/dev/null || ! command -v update-ca-certificates >/dev/null; then
  apt-get update -qq; DEBIAN_FRONTEND=noninteractive apt-get install -y -qq vsftpd openssl ca-certificates >/dev/null
fi

id aeroftp >/dev/null 2>&1 || useradd -r -d "$ROOT" -s /usr/sbin/nologin aeroftp
for d in webtest photo_archive draratia-v5 contest_datafiles; do mkdir -p "$ROOT/draratia-online/$d"; done
# The K+P library that "Check for update" fetches: the shipped one, its year at characters 7 to 10.
cp "$(dirname "$0")/../001_Project1/src/AppFiles/impexpkp.ctx" "$ROOT/draratia-online/draratia-v5/impexpkp.ctx"
chown -R aeroftp: "$ROOT"
mkdir -p /var/run/vsftpd/empty

# A certificate for 127.0.0.1, trusted by this machine (and by Mono through the ca-certificates hook).
if [ ! -f "$CERT" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=127.0.0.1" \
    -addext "subjectAltName=IP:127.0.0.1,DNS:127.0.0.1,DNS:localhost" \
    -addext "basicConstraints=critical,CA:TRUE" -keyout "$KEY" -out "$CERT" 2>/dev/null
  cp "$CERT" /usr/local/share/ca-certificates/aeroftp-local.crt
  update-ca-certificates >/dev/null 2>&1 || true
fi
# Mono keeps its own store: bring it up to date too (Mono may have come after the certificate).
if command -v cert-sync >/dev/null; then cert-sync --quiet /etc/ssl/certs/ca-certificates.crt >/dev/null 2>&1 || true; fi

# Any password for the user "aero"; no other login.
cat > /etc/pam.d/vsftpd-aero <<'PAM'
auth    required pam_succeed_if.so user in aero
auth    required pam_permit.so
account required pam_permit.so
session required pam_permit.so
PAM

cat > "$CONF" <<CFG
listen=YES
listen_address=127.0.0.1
listen_port=21
background=YES
anonymous_enable=NO
local_enable=YES
write_enable=YES
local_umask=022
guest_enable=YES
guest_username=aeroftp
virtual_use_local_privs=YES
local_root=$ROOT
chroot_local_user=YES
allow_writeable_chroot=YES
pam_service_name=vsftpd-aero
pasv_enable=YES
pasv_address=127.0.0.1
pasv_min_port=30000
pasv_max_port=30100
connect_from_port_20=NO
seccomp_sandbox=NO
isolate=NO
isolate_network=NO
secure_chroot_dir=/var/run/vsftpd/empty
ssl_enable=YES
rsa_cert_file=$CERT
rsa_private_key_file=$KEY
force_local_logins_ssl=NO
force_local_data_ssl=NO
require_ssl_reuse=NO
strict_ssl_read_eof=NO
ssl_ciphers=HIGH
xferlog_enable=NO
CFG

# Already serving? Then nothing to do.
if pgrep -f "vsftpd $CONF" >/dev/null; then exit 0; fi
# The package's own server (which its install starts on some machines) would hold port 21.
if (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null; then service vsftpd stop >/dev/null 2>&1 || true; fi
vsftpd "$CONF"
for i in 1 2 3 4 5 6 7 8 9 10; do (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null && exit 0; sleep 0.5; done
echo "ftp.sh: vsftpd did not start" >&2; exit 1
