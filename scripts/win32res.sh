#!/usr/bin/env bash
# Writes the text file $1 as a Win32 resource file $2: an empty entry, then one entry of type 0xEBB
# (ASP.NET's string resource) with id 101, whose data is the file's bytes padded to 4 bytes.
set -euo pipefail
n=$(stat -c %s "$1")
le32() { printf "\\x$(printf %02x $(($1 & 255)))\\x$(printf %02x $(($1 >> 8 & 255)))\\x$(printf %02x $(($1 >> 16 & 255)))\\x$(printf %02x $(($1 >> 24 & 255)))"; }
{
  printf '\0\0\0\0\x20\0\0\0\xff\xff\0\0\xff\xff\0\0'; head -c 16 /dev/zero
  le32 "$n"; printf '\x20\0\0\0\xff\xff\xbb\x0e\xff\xff\x65\0\0\0\0\0\x30\0\0\0'; head -c 8 /dev/zero
  cat "$1"; head -c $(((4 - n % 4) % 4)) /dev/zero
} > "$2"
