#!/usr/bin/env bash
# Installs what the tests need (Mono, Xvfb), builds both parts and runs all their tests. Run as root.
set -euo pipefail
cd "$(dirname "$0")"
apt-get update
DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth
dotnet build 001_MatchingGameDroid/example
dotnet test 001_MatchingGameDroid/tests
dotnet build 002_MatchAFaceORama/tests
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" 002_MatchAFaceORama/tests/bin/Debug/net48/MatchAFaceORama.Tests.dll
