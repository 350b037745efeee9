#!/bin/sh
# Stand-in for the administrative shares (\\host\C$) of the example target computers: under
# MONO_IOMAP=all the programs' \\host\C$\dir\file becomes /host/C$/dir/file, so for each host file
# <name>.xml this makes /<name>/C$ (and /<name>/c$) a link to the folder <name>/C$ beside it, and the
# same for any other drive folder X$ there. Needs root (it writes in /).
#   setup.sh            make the links (hosts from WMI_HOSTS_DIR, default: this script's folder)
#   setup.sh --remove   remove them again
set -e
dir=${WMI_HOSTS_DIR:-$(cd "$(dirname "$0")" && pwd)}
for file in "$dir"/*.xml; do
  [ -e "$file" ] || continue
  name=$(basename "$file" .xml)
  [ -d "$dir/$name" ] || continue
  for drive in "$dir/$name"/?\$; do
    [ -d "$drive" ] || continue
    share=$(basename "$drive")
    lower=$(printf '%s' "$share" | tr 'A-Z' 'a-z')
    if [ "$1" = "--remove" ]; then
      for link in "/$name/$share" "/$name/$lower"; do
        [ -L "$link" ] && rm -f "$link"
      done
    else
      mkdir -p "/$name"
      ln -sfn "$drive" "/$name/$share"
      [ "$lower" = "$share" ] || ln -sfn "$drive" "/$name/$lower"
    fi
  done
  if [ "$1" = "--remove" ]; then rmdir "/$name" 2>/dev/null || true; fi
done
