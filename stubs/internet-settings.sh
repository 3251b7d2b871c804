#!/bin/sh
# Stand-in for what Windows always has and Mono's registry lacks: the key
# HKCU\Software\Microsoft\Windows\CurrentVersion\Internet Settings, which the trial check opens for
# writing. Creates it in Mono's registry (a folder a key, names in lower case) when missing.
mkdir -p "$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/internet settings"
