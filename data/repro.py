#!/usr/bin/python3
"""Writes src/Repro.xls, the reproduction-program workbook (needs Debian's python3-xlwt)."""
import os, xlwt

OV = [("G", 0), ("P", 7), ("G", 2), ("TAI", 1)]          # GnRH, 7 d PGF, 56 h GnRH, 16 h TAI
OVC = [("G+CIDR", 0), ("P", 7), ("G", 2), ("TAI", 1)]
OVH = [("G", 0), ("P", 7), ("HCG", 2), ("TAI", 1)]
CO = lambda h, i: [(h, 0), ("P", 7), ("G+TAI", i)]         # Cosynch: GnRH with TAI 48 or 72 h after PGF
FIVE = [("G+CIDR", 0), ("P", 5), ("P", 1), ("G+TAI", 2)]
G6G = [("P", 0), ("G", 2), ("G", 6)] + OV[1:]
DOUBLE = [("G", 0), ("P", 7), ("G", 3), ("G", 7)] + OV[1:]
PRE = lambda i, h="G": [("P", 0), ("P", 14), (h, i)] + OV[1:]
TIMED = [("Ovsynch-56", OV), ("Ovsynch-48", OV), ("Ovsynch+CIDR", OVC), ("Ovsynch-hCG", OVH),
         ("Cosynch-72", CO("G", 3)), ("Cosynch-48", CO("G", 2)), ("Cosynch-72+CIDR", CO("G+CIDR", 3)),
         ("Cosynch-48+CIDR", CO("G+CIDR", 2)), ("Cosynch-5d+CIDR", FIVE), ("G-6-G", G6G)]
SELECT = [("Select Synch & TAI", CO("G", 3)), ("Select Synch+CIDR & TAI", CO("G+CIDR", 3))]
HEAT = ("Heat detection", [])
# Entries 0-3 get the "+CherryPick" copies (first count 20); entry 14 of both lists is heat detection.
FIRST = [("Presynch-Ovsynch 14-12", PRE(12)), ("Presynch-Ovsynch 14-11", PRE(11)),
         ("Presynch-Ovsynch 14-14", PRE(14)), ("Presynch-Ovsynch+CIDR", PRE(12, "G+CIDR"))] + TIMED + [
         HEAT, ("Double Ovsynch", DOUBLE), ("Select Synch", CO("G", 3)[:2]),
         ("Select Synch+CIDR", CO("G+CIDR", 3)[:2])] + SELECT
SECOND = TIMED + [("GnRH-Ovsynch", [("G", 0), ("G", 7)] + OV[1:]), ("Double Ovsynch", DOUBLE)] + SELECT + [HEAT]

book = xlwt.Workbook()
s = book.add_sheet("Sheet1")                 # Jet's header row is row 1; its data row 0 is row 2
for c, t in enumerate(["First service", "Second service", "First count", "Second count"]):
    s.write(0, c, t)
s.write(1, 2, len(FIRST)); s.write(1, 3, len(SECOND))
for r, (name, _) in enumerate(FIRST): s.write(r + 1, 0, name)
for r, (name, _) in enumerate(SECOND): s.write(r + 1, 1, name)
for p in range(max(len(FIRST), len(SECOND))):  # pair p: hormone in column 4+2p, days in 5+2p
    s.write(0, 4 + 2 * p, "Hormone %d" % (p + 1)); s.write(0, 5 + 2 * p, "Day %d" % (p + 1))
    for row0, lst in ((0, FIRST), (11, SECOND)):
        for i, (h, d) in enumerate(lst[p][1] if p < len(lst) else []):
            s.write(row0 + i + 1, 4 + 2 * p, h); s.write(row0 + i + 1, 5 + 2 * p, d)

# Weekday labour and pregnancy-diagnosis (PD) grids, Monday first as DaycostF reads them; rows 7 and
# 15 are the $/cow rows ReproForm reads (labour 15 $/h, palpation 105 $/h, weekly PD on Tuesday).
c = book.add_sheet("Cost")
DAYS = ["Mon", "Tue", "Wed", "Thu", "Fri", "Sat", "Sun"]
PD = [0, 1, 0, 0, 0, 0, 0]
BLOCK = [("Workers", [2] * 7), ("Hours", [1] * 7), ("Cows", [30] * 7), ("PD hours", [2 * x for x in PD]),
         ("PD cows", [40 * x for x in PD]), ("$/cow", [2 * 1 * 15 / 30.0] * 7)]
for top, head in ((0, "Current"), (7, "Alternative")):
    for j, v in enumerate([head] + DAYS): c.write(top, j, v)
    for i, (label, vals) in enumerate(BLOCK):
        for j, v in enumerate([label] + vals): c.write(top + 1 + i, j, v)
for j, v in enumerate(["PD $/cow"] + [2 * 105 / 40.0 * x for x in PD]): c.write(14, j, v)

# Onset of estrus after PGF (days 1-10, the 11th value = day 11 on) and return to estrus after AI
# of cows not pregnant (days 1-32, 21-day cycle); columns 2 and 5 are read, each sums to 1.
e = book.add_sheet("ED-Dist")
PGF = [.02, .13, .30, .25, .13, .06, .04, .02, .01, .01, .03]
RET = [0] * 4 + [.005] * 13 + [.06, .10, .15, .18, .15, .10, .06, .03, .025, .02, .015, .015, .01, .01, .01]
for j, t in enumerate(["Day after PGF", "Cumulative", "Estrus after PGF", "Day after AI", "Cumulative", "Return to estrus"]):
    e.write(0, j, t)
for col, dist in ((0, PGF), (3, RET)):
    for i, f in enumerate(dist):
        e.write(i + 1, col, i + 1); e.write(i + 1, col + 1, round(sum(dist[:i + 1]), 4)); e.write(i + 1, col + 2, f)
book.save(os.path.join(os.path.dirname(os.path.abspath(__file__)), "..", "src", "Repro.xls"))
