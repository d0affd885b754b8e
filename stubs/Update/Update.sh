#!/bin/sh
# Stand-in for the updater program (Update.exe): it only says that it ran.
echo "WelnoZo updater stand-in ran"
