#!/bin/sh
# Opis programu: the program's help. Shell starts this file itself, so it needs this first line
# and the executable bit to run under Linux.
echo "EZOTERYK 2.0 DEMO - opis programu"
echo "Numerologia, numerologia chinska, Yi Jing, Tarot, karty klasyczne i runy;"
echo "Projekt ukladow, Archiwum dywinacji i osob, Edytor opisow, Ustawienia."
