# solver.awk: the shared part of the stand-in for the design solver.
#
# The design solver is a separate program and is not part of this repository. The scripts
# NAME.bat in this folder stand in for it so that each tool's Result tab works: the build copies
# them into the programs' bin folder, the tool runs bin\NAME.bat, and the script runs
#
#     awk -v OUT=NAME.out -v DUMP=DUMP.out -f solver.awk -f /dev/stdin input.dat
#
# with the tool's own rules (an END block) on standard input. This file reads input.dat and
# holds what the tools share: the grade tables, the bolt group, net areas, block tearing, the
# report lines and the DUMP.out writer. The rules are plain allowable-stress-design rules written
# from what the inputs mean; they are not the real solver's. Units: N, mm, N/mm2.

# ---- input.dat ---------------------------------------------------------------------------------
# Two heading lines, then "*KEY" lines, each followed by its value lines with the values separated
# by spaces. inp["BOLT", 2] is the second line after *BOLT; val("BOLT", 2, 3) its third value.
{ sub(/\r$/, "") }
NR <= 2 { head[NR] = $0; next }
/^\*/ { blk = substr($0, 2); n = 0; next }
{ inp[blk, ++n] = $0 }

function val(key, line, i,    t) { split(inp[key, line], t, " "); return t[i] + 0 }
function word(key, line,    t) { split(inp[key, line], t, " "); return t[1] }

# ---- grade tables ------------------------------------------------------------------------------
BEGIN {
    PI = 3.14159265358979
    # Bolt grade: allowable shear FV (bearing type, on the nominal area; -N threads included in
    # the shear plane, -X excluded), allowable tension FT, allowable shear FSL of a slip-critical
    # joint (standard holes, clean mill scale). N/mm2.
    bolt("A307",   69, 138,   0)
    bolt("A325",  145, 303, 117); bolt("A325-N", 145, 303, 117); bolt("A325-X", 207, 303, 117)
    bolt("A490",  193, 372, 145); bolt("A490-N", 193, 372, 145); bolt("A490-X", 276, 372, 145)
    bolt("F8T",   120, 250, 120); bolt("F10T",   150, 310, 150); bolt("F11T",   165, 340, 165)
    # Steel grade: yield FY and tensile FU strength, N/mm2.
    steel("SS400", 245, 400); steel("SM400", 245, 400); steel("SM490", 325, 490)
    steel("SM520", 365, 520); steel("SS540", 400, 540)
    steel("A36",   250, 400); steel("A572",  345, 450)
    # Weld metal: tensile strength of the electrode, N/mm2 (allowable shear on the throat 0.3 FEXX).
    FEXX["E60XX"] = 415; FEXX["E70XX"] = 485; FEXX["E80XX"] = 550
}
function bolt(g, fv, ft, fs) { FV[g] = fv; FT[g] = ft; FSL[g] = fs }
function steel(g, fy, fu) { FY[g] = fy; FU[g] = fu }

# A grade missing from a table is taken as the tools' default grade, and the report says so.
function boltgrade(g) {
    g = toupper(g)
    if (!(g in FV)) { note = note "  Bolt grade " g " is not in the table: taken as A325-N.\n"; g = "A325-N" }
    return g
}
function steelgrade(g) {
    g = toupper(g)
    if (!(g in FY)) { note = note "  Steel grade " g " is not in the table: taken as SM400.\n"; g = "SM400" }
    return g
}

# Allowable bearing stress on a plate at a bolt hole: 1.2 Fu when deformation at the hole is a
# design consideration (the deformation option), otherwise 1.5 Fu.
function fp(fu, deform) { return (deform ? 1.2 : 1.5) * fu }

# ---- bolt group, net areas, tearing ------------------------------------------------------------
# Elastic method for a group of nr rows by nc columns at pitch p in both directions, carrying a
# vertical shear V and a moment M about its centroid: the most loaded (corner) bolt takes
# V/n + M x_max / sum(r^2) vertically and M y_max / sum(r^2) horizontally. Sets RMAX (N).
function group(nr, nc, p, V, M,    n, sr2, rv, rh) {
    n = nr * nc
    sr2 = p * p * (nr * nc * (nc * nc - 1) + nc * nr * (nr * nr - 1)) / 12
    rv = V / n; rh = 0
    if (sr2 > 0) { rv += M * (nc - 1) * p / 2 / sr2; rh = M * (nr - 1) * p / 2 / sr2 }
    RMAX = sqrt(rv * rv + rh * rh)
    return RMAX
}

# Net area of a plane of length L crossed by h holes of diameter DH, in a plate t thick.
function net(L, h, t) { L = L - h * DH; return (L > 0 ? L : 0) * t }

# Block tearing (block shear) capacity: 0.30 Fu on the net shear area plus 0.50 Fu on the net
# tension area.
function block(anv, ant, fu) { return 0.30 * fu * anv + 0.50 * fu * ant }

# ---- report and DUMP.out -----------------------------------------------------------------------
function say(s) { print s > OUT }
function show(label, v) { say(sprintf("  %-24s %s", label, v)) }

# A ratio is demand over capacity; no capacity at all gives 9999.99. The report gives the ratio,
# Passed or Failed (judged on the ratio rounded to two decimals, as the tools do), and under it
# the demand and the capacity in kN. Lines stay within the width of the tools' report box.
function ratio(name, dem, cap,    r) {
    r = (cap > 0 ? dem / cap : 9999.99)
    if (r > 9999.99) r = 9999.99
    say(sprintf("  %-38s %5.2f  %s", name, r, (sprintf("%.2f", r) + 0 > 1 ? "Failed" : "Passed")))
    say(sprintf("      %.2f kN / %.2f kN", dem / 1000, cap / 1000))
    return r
}

# DUMP.out: lines of five 15-character fields (%15.4f), zero where the tool reads nothing.
# put(line, field, r) places a ratio where the tool reads it (field 1 is characters 0-14, field 2
# is 15-29, and so on); dump(lines) writes the file.
function put(line, field, r) { D[line, field] = r }
function dump(lines,    i, j, s) {
    for (i = 1; i <= lines; i++) {
        s = ""
        for (j = 1; j <= 5; j++) s = s sprintf("%15.4f", D[i, j] + 0)
        print s > DUMP
    }
    close(DUMP)
}
