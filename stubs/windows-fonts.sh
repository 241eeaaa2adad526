#!/bin/sh
# Stand-in for the Windows fonts folder (C:\windows\fonts), which this machine lacks. The reports
# load C:\windows\fonts\tahoma.ttf and arial.ttf; under Mono with MONO_IOMAP=all such a path is
# read relative to the working folder, and iTextSharp first asks File.Exists of it as written. So
# this lays, in the folder given (the program's working folder), links to Debian's fonts of the
# same widths, Wine's Tahoma (fonts-wine) and Liberation Sans for Arial (fonts-liberation), under
# both names: the folder path C:/windows/fonts/x.ttf and a file named C:\windows\fonts\x.ttf.
cd "${1:-.}" || exit 1
mkdir -p C:/windows/fonts
for ad in tahoma:/usr/share/wine/fonts/tahoma.ttf arial:/usr/share/fonts/truetype/liberation/LiberationSans-Regular.ttf; do
    ln -sf "${ad#*:}" "C:/windows/fonts/${ad%%:*}.ttf"
    ln -sf "${ad#*:}" "C:\\windows\\fonts\\${ad%%:*}.ttf"
done
