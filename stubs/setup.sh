#!/usr/bin/env bash
# Stand-in setup for ValvaTro's outside servers (config server, provider panel and streams, the app's
# website and downloads, the support mail server), all served by stubs/server on 127.0.0.1.
# Idempotent. Maps the code's host names to 127.0.0.1 in /etc/hosts, makes a local CA and a
# certificate for those names, installs it as Mono HttpListener certificate for ports 443 and 8443,
# makes Mono (cert-sync --user) and the system store (for VLC's GnuTLS) trust the CA, makes the test
# media with ffmpeg, builds the server, then starts it and waits until it answers
# (stubs/start-server.sh; arguments are passed on, e.g. --fresh to wipe the server's state).
set -euo pipefail
STUBS="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
HOSTS=(appconfig.example www.streamsite.example streams.example downloads.silkworm.example media-support.example www.media-support.example)

# --- tools (Debian packages; dotnet comes with the machine) ---
need=()
command -v ffmpeg >/dev/null || need+=(ffmpeg)
command -v openssl >/dev/null || need+=(openssl)
command -v curl >/dev/null || need+=(curl)
command -v update-ca-certificates >/dev/null || need+=(ca-certificates)
{ command -v mono >/dev/null && command -v cert-sync >/dev/null; } || need+=(mono-complete)
if ((${#need[@]})); then
  echo "setup: installing ${need[*]}"
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi
command -v dotnet >/dev/null || { echo "setup: dotnet is needed to build stubs/server" >&2; exit 1; }

# --- host names -> 127.0.0.1 (appended only; /etc/hosts may be a bind mount) ---
for h in "${HOSTS[@]}"; do
  if ! grep -qE "^127\.0\.0\.1[[:space:]]+([^#]*[[:space:]])?${h//./\\.}([[:space:]]|$)" /etc/hosts; then
    echo "127.0.0.1 $h # ValvaTro stand-in" >> /etc/hosts
  fi
  [ "$(getent ahostsv4 "$h" | awk 'NR==1{print $1}')" = 127.0.0.1 ] || { echo "setup: $h does not resolve to 127.0.0.1" >&2; exit 1; }
done

# --- local CA and the server certificate for the names ---
CERTS="$STUBS/certs"
mkdir -p "$CERTS"
cd "$CERTS"
if [ ! -s ca.key ] || [ ! -s ca.crt ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -sha256 -days 3650 -keyout ca.key -out ca.crt \
    -subj "/CN=ValvaTro Stand-in Local CA $(date +%Y%m%d%H%M%S)-$RANDOM" \
    -addext "basicConstraints=critical,CA:TRUE" -addext "keyUsage=critical,keyCertSign,cRLSign" 2>/dev/null
  rm -f server.crt
fi
SAN="$(printf 'DNS:%s,' "${HOSTS[@]}")IP:127.0.0.1"
if [ ! -s server.crt ] || [ "$(cat san.txt 2>/dev/null)" != "$SAN" ] || ! openssl verify -CAfile ca.crt server.crt >/dev/null 2>&1 \
   || ! openssl x509 -checkend 86400 -noout -in server.crt >/dev/null; then
  # Mono's PVK reader fails (HttpListener resets every TLS connection) on a key any of whose private
  # parts is shorter than its full width (256 bytes for the exponent, 128 for the rest): make another.
  until openssl genrsa -out server.key 2048 2>/dev/null && openssl rsa -in server.key -noout -text 2>/dev/null | awk '
      /^[a-zA-Z]/ { part = $1 } /^ / { gsub(/[ :]/, ""); hex[part] = hex[part] $0 }
      END { for (p in hex) { sub(/^00/, "", hex[p]); n[p] = length(hex[p]) / 2 }
            exit !(n["privateExponent:"] == 256 && n["prime1:"] == 128 && n["prime2:"] == 128 &&
                   n["exponent1:"] == 128 && n["exponent2:"] == 128 && n["coefficient:"] == 128) }'; do :; done
  openssl req -new -key server.key -sha256 -out server.csr -subj "/CN=streams.example" 2>/dev/null
  printf 'subjectAltName=%s\nbasicConstraints=CA:FALSE\nkeyUsage=critical,digitalSignature,keyEncipherment\nextendedKeyUsage=serverAuth\n' "$SAN" > server.ext
  openssl x509 -req -sha256 -days 825 -in server.csr -CA ca.crt -CAkey ca.key -CAcreateserial -extfile server.ext -out server.crt 2>/dev/null
  echo "$SAN" > san.txt
  rm -f server.pfx
fi
# PKCS#12 for the SMTP stand-in's SslStream (3DES/SHA1: what Mono's reader takes).
[ -s server.pfx ] || openssl pkcs12 -export -in server.crt -inkey server.key -certfile ca.crt -out server.pfx \
  -passout pass:standin -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1
# Mono's HttpListener takes https certificates per port from ~/.config/.mono/httplistener.
ML="$HOME/.config/.mono/httplistener"
mkdir -p "$ML"
for port in 443 8443; do
  openssl x509 -in server.crt -outform DER -out "$ML/$port.cer"
  openssl rsa -in server.key -outform PVK -pvk-none -out "$ML/$port.pvk" 2>/dev/null
done
# (A new CA gets a new name: cert-sync files CAs by subject hash and drops those not in the list.)
cert-sync --quiet --user ca.crt >/dev/null
[ -f "$HOME/.config/.mono/new-certs/Trust/$(openssl x509 -subject_hash -noout -in ca.crt).0" ] \
  || { echo "setup: cert-sync did not install the CA for Mono" >&2; exit 1; }
if ! cmp -s ca.crt /usr/local/share/ca-certificates/valvatro-standin-ca.crt; then
  mkdir -p /usr/local/share/ca-certificates
  cp ca.crt /usr/local/share/ca-certificates/valvatro-standin-ca.crt
  update-ca-certificates >/dev/null 2>&1
fi

# --- test media: a few seconds of test pattern with sound, small ---
MEDIA="$STUBS/media"
MEDIA_VERSION=1
if [ "$(cat "$MEDIA/.version" 2>/dev/null)" != "$MEDIA_VERSION" ]; then
  rm -rf "$MEDIA"; mkdir -p "$MEDIA"; cd "$MEDIA"
  ff() { ffmpeg -nostdin -hide_banner -loglevel error -y "$@"; }
  X264=(-c:v libx264 -preset ultrafast -pix_fmt yuv420p -g 50 -keyint_min 50 -sc_threshold 0)
  printf '1\n00:00:01,000 --> 00:00:05,000\nStand-in subtitle one\n\n2\n00:00:10,000 --> 00:00:15,000\nStand-in subtitle two\n\n3\n00:00:30,000 --> 00:00:35,000\nStand-in subtitle three\n' > subs.srt
  # live channels: 20 s each, looped by the server; HLS sets of 2 s segments for .m3u8
  ff -f lavfi -i testsrc=size=320x240:rate=25 -f lavfi -i sine=frequency=440:sample_rate=48000 -t 20 \
     "${X264[@]}" -c:a aac -b:a 64k -f mpegts live1.ts
  ff -f lavfi -i smptebars=size=320x240:rate=25 -f lavfi -i sine=frequency=660:sample_rate=48000 -t 20 \
     "${X264[@]}" -c:a aac -b:a 64k -f mpegts live2.ts
  for l in live1 live2; do
    mkdir -p "$l-hls"
    ff -i "$l.ts" -c copy -f hls -hls_time 2 -hls_list_size 0 -hls_segment_filename "$l-hls/seg%03d.ts" "$l-hls/index.m3u8"
  done
  # films: 60 s, two audio tracks (English, French) and subtitles
  ff -f lavfi -i testsrc2=size=320x240:rate=25 -f lavfi -i sine=frequency=440:sample_rate=48000 \
     -f lavfi -i sine=frequency=880:sample_rate=48000 -i subs.srt -t 60 -map 0:v -map 1:a -map 2:a -map 3:s \
     "${X264[@]}" -c:a aac -b:a 64k -c:s mov_text -metadata:s:a:0 language=eng -metadata:s:a:1 language=fre \
     -metadata:s:s:0 language=eng -movflags +faststart film.mp4
  ff -i film.mp4 -map 0 -c copy -c:s srt film.mkv
  # episodes: 45 s, one audio track and subtitles
  ff -f lavfi -i rgbtestsrc=size=320x240:rate=25 -f lavfi -i sine=frequency=550:sample_rate=48000 -i subs.srt -t 45 \
     -map 0:v -map 1:a -map 2:s "${X264[@]}" -c:a aac -b:a 64k -c:s srt -metadata:s:a:0 language=eng \
     -metadata:s:s:0 language=eng episode.mkv
  ff -i episode.mkv -map 0 -c copy -c:s mov_text -movflags +faststart episode.mp4
  echo "$MEDIA_VERSION" > .version
fi

# --- build ---
if ! out="$(dotnet build "$STUBS/server/StandIn.vbproj" -c Release -nologo 2>&1)"; then
  echo "$out" >&2
  echo "setup: building stubs/server failed" >&2
  exit 1
fi

# the installers served for download: the stand-in installer program under their names
dotnet build "$STUBS/installer/Installer.vbproj" -c Release -nologo -v q >/dev/null
for f in silkworm-upgrade.exe silkworm-full-install.exe Silkworm-Updater64.exe; do
  cp "$STUBS/installer/bin/Release/net48/Installer.exe" "$STUBS/data/downloads/$f"
done

exec "$STUBS/start-server.sh" "$@"
