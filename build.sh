#!/usr/bin/env bash
# Builds the program and the order-server stand-in.
set -eu
cd "$(dirname "$0")"
dotnet build src/PrintOrderPro.vbproj -nologo -v q
dotnet build stubs/OrderServer/OrderServer.vbproj -nologo -v q
