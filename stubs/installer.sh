#!/bin/sh
# Stand-in for the program's installer. It lays out what the installer leaves in the user's
# application folder: the template database (made with sqlite3 from src/BDD.sql), which the
# program copies to its default place at its first start, and the import templates that the
# import screens open (tab-separated text: a header row, then the lines of the form to fill).
set -e
ICI=$(cd "$(dirname "$0")" && pwd)
APPLI="${XDG_CONFIG_HOME:-$HOME/.config}/Quanelor Consult/Quanelor Liasse"
BDD="$APPLI/BDD/ALF 2017 - Balance.alb"
mkdir -p "$APPLI/BDD" "$APPLI/Templates"
[ -f "$BDD" ] || sqlite3 "$BDD" < "$ICI/../src/BDD.sql"

TAB=$(printf '\t')
modele() { # $1 fichier, $2 en-têtes, $3 liasse (vide pour la balance), $4 colonnes vides
    {
        printf '%s\n' "$2"
        if [ -n "$3" ]; then
            sqlite3 -separator "$TAB" "$BDD" ".parameter set @liasse '$3'" "SELECT OBJ_CODE_ENREGISTREMENT, OBJ_DESCRIPTION$4 FROM _000_LIASSE_ENREGISTREMENTS WHERE OBJ_CAHIER = 'C2016' AND OBJ_LIASSE = @liasse ORDER BY OBJ_CODE_ENREGISTREMENT"
        fi
    } > "$APPLI/Templates/Modèle $1.xlt"
}
modele "Balance" "Compte${TAB}Intitulé${TAB}Débit${TAB}Crédit" "" ""
modele "F6001" "Code${TAB}Libellé${TAB}Brut N${TAB}Amort. N${TAB}Net N${TAB}Net N-1" F6001 ", '', '', '', ''"
for L in F6002 F6003 F6004-AUT F6004-REF F6005; do
    case $L in F6004-AUT) F=F6004-Aut ;; F6004-REF) F=F6004-Ref ;; *) F=$L ;; esac
    modele "$F" "Code${TAB}Libellé${TAB}Net N${TAB}Net N-1" $L ", '', ''"
done
echo "$APPLI"
