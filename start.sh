#!/usr/bin/env bash
# Builds the program, lays out its installation folder c:\ObviZo\EFP\ (under Mono, run/c:/ObviZo/EFP)
# and starts it under Mono from run/.
set -e
cd "$(dirname "$0")"
dotnet build src/EstadosFinancieros.vbproj -nologo -v q
mkdir -p run/c:/ObviZo/EFP
cp -r install/. run/c:/ObviZo/EFP/
ln -sfn c: run/C:
mkdir -p "$HOME/Desktop"   # where Mono's file dialogs first open
cd run
MONO_IOMAP=all MONO_HELP_VIEWER="$PWD/../stubs/helpviewer" exec mono ../src/bin/Debug/net48/EstadosFinancieros.exe
