#!/usr/bin/env bash
# Writes a Win32 .res file whose one string resource (type 0xEBB, name 101, language 0) holds the
# page markup unchanged: the compiled page reads its literal text from it by byte offset.
# Usage: page-resource.sh MARKUP OUTPUT.res
set -eu
le32() { printf "\\x$(printf %02x $(($1 & 255)))\\x$(printf %02x $(($1 >> 8 & 255)))\\x$(printf %02x $(($1 >> 16 & 255)))\\x$(printf %02x $(($1 >> 24 & 255)))"; }
size=$(wc -c < "$1")
{
  # The empty entry that opens every .res file, then the resource's own 32-byte header.
  le32 0; le32 32; printf '\xff\xff\x00\x00\xff\xff\x00\x00'; le32 0; le32 0; le32 0; le32 0
  le32 "$size"; le32 32; printf '\xff\xff\xbb\x0e\xff\xff\x65\x00'; le32 0; le32 0; le32 0; le32 0
  cat "$1"
  head -c $(( (4 - size % 4) % 4 )) /dev/zero
} > "$2"
