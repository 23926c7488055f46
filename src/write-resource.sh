#!/bin/sh
# Writes the page's string resource, the text file $1, as the Win32 resource file $2: the empty
# entry that opens every .res file, then resource 101 of type 0xEBB, language neutral, its data
# padded with zeros to a multiple of four bytes. All numbers little-endian.
set -e
n=$(wc -c < "$1")
dword() {
    printf "$(printf '\\%03o\\%03o\\%03o\\%03o' $(($1 & 255)) $(($1 >> 8 & 255)) $(($1 >> 16 & 255)) $(($1 >> 24 & 255)))"
}
{
    # DataSize, HeaderSize, type, name, DataVersion, MemoryFlags and LanguageId, Version, Characteristics
    for value in 0 32 65535 65535 0 0 0 0 "$n" 32 247201791 6684671 0 48 0 0; do dword "$value"; done
    cat "$1"
    head -c $(((4 - n % 4) % 4)) /dev/zero
} > "$2"
