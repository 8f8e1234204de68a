#!/usr/bin/python3
"""Writes src/HerdPars.xls, the herd workbook the program reads (python3-xlwt).
Jet takes the first row of a sheet or range as its header, so data start on the second row."""
import math, os, xlwt

wb = xlwt.Workbook()
# sheet1: 750 day rows. Col 0 day; 1-9 daily cull risk of open cows, lactation 1-9 (35%/yr herd base);
# 10 daily pregnancy loss by pregnancy day (24.4% from day 31 to term); own data: 11-19 daily pregnancy
# probability, 36-44 daily repro cost ($/open cow), 45-48 four pregnancy checks (rows 2L-2, 2L-1: day, $).
s1 = wb.add_sheet("sheet1")
heads = ["Day"] + ["Cull L%d" % l for l in range(1, 10)] + ["Preg loss"] + ["Preg L%d" % l for l in range(1, 10)] \
    + ["not read %d" % c for c in range(20, 36)] + ["Repro cost L%d" % l for l in range(1, 10)] + ["Check %d" % k for k in range(1, 5)]
for c, h in enumerate(heads):
    s1.write(0, c, h)
rate = [0.27, 0.33, 0.39, 0.43, 0.46, 0.49, 0.49, 0.49, 0.49]    # yearly cull risk by lactation
shape = lambda d: 1 + 3 * math.exp(-min(d, 365) / 20.0)            # early-lactation peak, flat after a year
norm = sum(shape(d) for d in range(1, 366))
h21 = 1 - 0.8 ** (1 / 21.0)                                        # 20% 21-day pregnancy rate from DIM 50
loss = lambda d: 0 if d <= 30 else 0.0060 * math.exp(-(d - 31) / 30.0) + 0.000243
lsum = sum(loss(d) for d in range(1, 282))
for d in range(1, 751):
    s1.write(d, 0, d)
    for l in range(1, 10):
        s1.write(d, l, round(rate[l - 1] * shape(d) / norm, 8))
        s1.write(d, 10 + l, round(h21 * (1 - h21) ** (d - 50), 6) if 50 <= d <= 468 else 0)
        s1.write(d, 35 + l, 0.6 if d >= 50 else 0)                 # AI $25 x 2.4% daily insemination
    if d <= 281:
        s1.write(d, 10, round(loss(d) * 0.244 / lsum, 8))
for r in range(18):
    for k, day in enumerate([32, 60, 120, 220]):
        s1.write(r + 1, 45 + k, day if r % 2 == 0 else 4)          # ultrasound/palpation $4 a check

# sheet2: 1000 heifer-age rows: col 1 daily removal, col 3 daily conception of open heifers.
s2 = wb.add_sheet("sheet2")
for c, h in enumerate(["Age (d)", "Removal", "not read", "Conception"]):
    s2.write(0, c, h)
for a in range(1, 1001):
    s2.write(a, 0, a)
    s2.write(a, 1, 0.0011 if a <= 60 else 0.00005)                 # 6.4% preweaning, ~2%/yr after
    s2.write(a, 3, 0.025 if a >= 400 else 0)                       # bred from 13 months, 41% 21-d PR

# Lact: column A the 14 data set names; blocks of 14 test days (DIM, milk lb/day of parity 1, 2, 3+)
# in B2:E15, B16:E29, ... B184:E197 (each range's header is the row above it).
s3 = wb.add_sheet("Lact")
for c, h in enumerate(["Data set", "Test", "Parity 1", "Parity 2", "Parity 3"]):
    s3.write(0, c, h)
wood = [(76, 0.16, 0.0017), (96, 0.17, 0.0030), (100, 0.17, 0.0031)]   # peak lb/day, b, c
tests = [5, 15, 30, 50, 70, 95, 120, 145, 170, 195, 220, 250, 280, 305]
levels = [1.0] + [0.82 + 0.03 * i for i in range(13)]
for n, f in enumerate(levels):
    y = lambda p, t: f * p[0] * (t / (p[1] / p[2])) ** p[1] * math.exp(p[1] - p[2] * t)
    tot = sum(y(p, t) for p in wood for t in range(1, 306)) / 3
    s3.write(n + 1, 0, "Own herd" if n == 0 else "Holstein %s lb" % format(int(round(tot, -2)), ","))
    for i, t in enumerate(tests):
        s3.write(1 + 14 * n + i, 1, t)
        for p in range(3):
            s3.write(1 + 14 * n + i, 2 + p, round(y(wood[p], t), 1))
wb.save(os.path.join(os.path.dirname(os.path.abspath(__file__)), "..", "src", "HerdPars.xls"))
