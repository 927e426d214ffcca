@echo off
rem Opis programu: the program's help.
