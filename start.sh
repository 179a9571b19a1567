#!/bin/bash
# Builds the program and starts it here on Mono, in the working folder run/, with the stand-ins
# from stubs/: the seller and upload site server on 127.0.0.1:$PORT (log in run/amazon-sites.log)
# and the browser stand-in for the download page opened at every start (log in run/browser.log).
set -e
cd "$(dirname "$0")"
PORT=${PORT:-18080}
locale -a 2>/dev/null | grep -qi '^ja_JP.sjis$' || localedef -i ja_JP -f SHIFT_JIS ja_JP.SJIS 2>/dev/null || true
dotnet build src/SyuppinKun.vbproj -nologo -v q
dotnet build stubs/AmazonSites/AmazonSites.vbproj -nologo -v q
mkdir -p run
cp -r src/bin/Debug/net48/. run/
# The build's config, pointed at the stand-in server, with the dllmap for USER32.DLL's
# SetForegroundWindow (no such library here).
sed -e "s#https://s1.amazon.co.jp#http://127.0.0.1:$PORT#; s#https://vendornet.amazon.co.jp#http://127.0.0.1:$PORT#" \
    -e "s#</configuration>#  <dllmap dll=\"USER32.DLL\"><dllentry dll=\"libc.so.6\" name=\"SetForegroundWindow\" target=\"abs\" /></dllmap>\n</configuration>#" \
    src/bin/Debug/net48/SyuppinKun.exe.config > run/SyuppinKun.exe.config
mkdir -p "run/http:/www.vendor-site.example"
cp stubs/browser "run/http:/www.vendor-site.example/download_spk.htm"
mono stubs/AmazonSites/bin/Debug/net48/AmazonSites.exe "$PORT" > run/amazon-sites.log 2>&1 &
trap "kill $! 2>/dev/null" EXIT
cd run
AMAZON_ECS_IMAGE_HOST=http://127.0.0.1:$PORT LANG=ja_JP.SJIS MONO_IOMAP=all mono SyuppinKun.exe
