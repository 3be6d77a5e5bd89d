# Stand-in for the host's mail program (the default mail client that mailto links go to, or a mail command): records each message it gets in $DRANOTRA_MAIL/courrier, one file per message (To, Subject, then the body).
# Run as `sh courrier.sh LINK`; the link mailto:TO?subject=SUBJECT&body=BODY may come whole or split into words, its %XX escapes are decoded.
lien="$*"
lien=${lien#mailto:}
a=${lien%%\?*}
reste=${lien#"$a"}
sujet=
corps=
case "$reste" in *subject=*) sujet=${reste#*subject=}; sujet=${sujet%%&*} ;; esac
case "$reste" in *body=*) corps=${reste#*body=} ;; esac
decode() { python3 -c 'import sys, urllib.parse; print(urllib.parse.unquote(sys.argv[1]), end="")' "$1"; }
a=$(decode "$a"); sujet=$(decode "$sujet"); corps=$(decode "$corps")
dossier="$DRANOTRA_MAIL/courrier"
mkdir -p "$dossier" || exit 1
f="$dossier/$(date +%Y%m%d-%H%M%S)-$$.txt"
printf 'To: %s\nSubject: %s\n\n%s\n' "$a" "$sujet" "$corps" >"$f.tmp" && mv "$f.tmp" "$f"
