#!/bin/sh
# The local video site that stands in for the video sites, their news feed and the update
# service: makes its media files with ffmpeg (MP4 with faststart, so a download cut short still
# converts), then serves this folder with nginx on 127.0.0.1:8000, Range requests included.
# "site/serve.sh stop" stops it.
set -e
cd "$(dirname "$0")"
here=$(pwd)
mkdir -p media run
if [ "$1" = stop ]; then exec nginx -p "$here/run" -c "$here/run/nginx.conf" -e "$here/run/error.log" -s stop; fi
sed -n 's/.*id="\([^"]*\)".*duration="00:\([0-9]*\)".*/\1 \2/p' catalog.xml | while read -r id seconds; do
  [ -f "media/$id.mp4" ] || ffmpeg -loglevel error -nostdin -y -f lavfi -i "testsrc=size=320x240:rate=15:duration=$seconds" \
    -f lavfi -i "sine=frequency=$((300 + seconds * 10)):duration=$seconds" -c:v libx264 -preset ultrafast -c:a aac -shortest \
    -movflags +faststart "media/$id.mp4"
done
cat > run/nginx.conf <<CONF
pid $here/run/nginx.pid;
error_log $here/run/error.log;
events {}
http {
  types { video/mp4 mp4; text/xml xml; text/plain txt; }
  access_log off;
  client_body_temp_path $here/run;
  server { listen 127.0.0.1:8000; root $here; }
}
CONF
nginx -p "$here/run" -c "$here/run/nginx.conf" -e "$here/run/error.log"
echo "site: http://localhost:8000/"
