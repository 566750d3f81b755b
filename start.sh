#!/usr/bin/env bash
# Starts the program: the SQL Server stand-in (it creates the database RendaLin from
# RendaLin.Suite.II/BD/EsquemaBD.sql on a first start), the mail stand-in, then
# RendaLin.Suite.II.exe under Mono, on $DISPLAY when one is set, else under Xvfb.
# Everything the program writes (database, mails, C:\Temp) stays in ./run.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1
# Without a sound card Mono never ends a message box's sound, which keeps a pool thread (see README).
export MONO_THREADS_PER_CPU=50
dotnet build RendaLin.Suite.II/RendaLinSuiteII.vbproj -v q -nologo
dotnet build stubs/SqlServer/SqlServer.vbproj -v q -nologo
dotnet build stubs/SmtpServer/SmtpServer.vbproj -v q -nologo
BIN=$PWD/RendaLin.Suite.II/bin/Debug/net48
mkdir -p run/C:/Temp run/c:/temp run/correo
cd run
dotnet ../stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll --port 1433 --data bd --user sa --password RendaLin.1 \
  --create RendaLin="$BIN/BD/EsquemaBD.sql" > sqlserver.log 2>&1 &
SQL=$!
dotnet ../stubs/SmtpServer/bin/Debug/net10.0/SmtpServer.dll correo 2525 > smtp.log 2>&1 &
SMTP=$!
trap 'kill $SQL $SMTP 2>/dev/null || true' EXIT
# The update check reads the version that a download from the maker's server would leave in C:\Temp.
csharp -e "var i=System.Diagnostics.FileVersionInfo.GetVersionInfo(\"$BIN/RendaLin.Suite.II.exe\"); print(i.FileMajorPart+\".\"+i.FileMinorPart+\".\"+i.FileBuildPart+\".\"+i.FilePrivatePart);" > C:/Temp/VersionGPSII.ini
sleep 2
if [ -n "${DISPLAY:-}" ]; then mono "$BIN/RendaLin.Suite.II.exe"; else xvfb-run -a mono "$BIN/RendaLin.Suite.II.exe"; fi
