#!/usr/bin/env bash
# Builds the program, then drives it under X with xdotool as a user would, one test a job,
# and checks the bytes it writes. Run it under a display: xvfb-run -a bash tests/run.sh
set -u
cd "$(dirname "$0")/.."
dotnet build src -nologo -v q || exit 1
EXE=src/bin/Debug/net48/WindowsApplication1.exe
T=$(mktemp -d)
trap 'kill $PID 2>/dev/null; rm -rf "$T"' EXIT
PID=0 passed=0 failed=0

# Waits for a window whose title matches, then gives it the focus. The search is repeated,
# since xdotool gives up when a window closes while it looks.
focus() {
  local w
  for _ in $(seq 80); do
    w=$(xdotool search --name "$1" 2>/dev/null | head -1)
    [ -n "$w" ] && timeout 5 xdotool windowfocus --sync "$w" 2>/dev/null && sleep 0.5 && return 0
    sleep 0.25
  done
  return 1
}
start() { mono "$EXE" >/dev/null 2>&1 & PID=$!; focus '^HEX to BIN converter$'; }
begin() { focus '^HEX to BIN converter$' && xdotool key Return; }
pick() { focus "$1" && xdotool type --delay 20 "$2" && xdotool key Return; }
# Converts $T/$1.txt to $T/$1.bin through both dialogs and compares it with $T/$1.expected.
convert() {
  pick '^Select a File to Convert$' "$T/$1.txt" && pick '^Enter save filename$' "$T/$1.bin" \
    && focus '^Done$' && cmp "$T/$1.bin" "$T/$1.expected"
}
# Mono may exit with 255 after End once the work is done, so the test asks only that it ended.
ended() {
  for _ in $(seq 40); do kill -0 $PID 2>/dev/null || return 0; sleep 0.25; done
  return 1
}
result() {
  if [ "$2" = 0 ]; then echo "PASS $1"; passed=$((passed + 1)); else echo "FAIL $1"; failed=$((failed + 1)); fi
}

printf '7b\t7a 30 00\r\nff g5 0\r\n1 a5\r\n' > "$T/first.txt"
printf '\x7b\x7a\x30\x00\xff\x05\x01\xa5' > "$T/first.expected"
printf 'c3 4d\r\n' > "$T/second.txt"
printf '\xc3\x4d' > "$T/second.expected"
printf ' \t\r\n' > "$T/blank.txt"
: > "$T/blank.expected"

start
result "start: the main window opens" $?

begin && convert first
result "convert: lowercase pairs split by spaces or a tab over CR LF lines, one across a break, become their bytes; a mistyped digit reads as 0" $?

xdotool key Return && convert second && xdotool key Return && convert blank && xdotool key Tab Return && ended
result "convert another: Yes converts a shorter file, then a blank one, with nothing left over; No ends the program" $?
kill $PID 2>/dev/null

start && begin && focus '^Select a File to Convert$' && xdotool key Escape \
  && focus '^WindowsApplication1$' && xdotool key Return && ended
result "cancel in the open dialog: Exiting... then the program ends" $?
kill $PID 2>/dev/null

start && begin && pick '^Select a File to Convert$' "$T/first.txt" && focus '^Enter save filename$' && xdotool key Escape \
  && focus '^WindowsApplication1$' && xdotool key Return && ended
result "cancel in the save dialog: Exiting... then the program ends" $?

echo "$passed passed, $failed failed"
[ "$failed" = 0 ]
