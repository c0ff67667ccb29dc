#!/bin/sh
# ZENNOREN.bat: a stand-in for the design solver of ZENNOREN (007, Welded Shear Plate, weld version).
# The design solver is a separate program and is not part of this repository. This script stands in
# for it: it reads input.dat as ZENNOREN writes it (Form_Main.DesignRunMenusAndButtons.vb), writes
# DUMP.out with each ratio where ZENNOREN reads it, and ZENNOREN.out, a short report. The shared
# part is solver.awk.
# The tool passes its bin folder with a backslash, so the folder is taken from where this lies.
d=$(dirname "$0")
exec awk -v OUT="$d/ZENNOREN.out" -v DUMP="$d/DUMP.out" -f "$d/solver.awk" -f /dev/stdin "$d/input.dat" <<'EOF'
END {
    # input.dat: *BEAM grade / depth web flange width radius; *CLEA grade / plates thickness;
    # *DIST setback a, weld length along the beam b, plate depth c; *FORC cases / V M (N, N.mm);
    # *WELD type / grade / sides at the support, size.
    sb = steelgrade(word("BEAM", 1))
    H = val("BEAM", 2, 1); tw = val("BEAM", 2, 2); tf = val("BEAM", 2, 3)
    sc = steelgrade(word("CLEA", 1))
    m = val("CLEA", 2, 1); tp = val("CLEA", 2, 2)
    a = val("DIST", 1, 1); b = val("DIST", 1, 2); c = val("DIST", 1, 3)
    V = val("FORC", 2, 1); M = val("FORC", 2, 2)
    wt = toupper(word("WELD", 1)); wg = toupper(word("WELD", 2))
    ns = val("WELD", 3, 1); s = val("WELD", 3, 2)
    if (!(wg in FEXX)) { note = note "  Weld grade " wg " is not in the table: taken as E70XX.\n"; wg = "E70XX" }

    # Weld strength per mm of weld: a fillet carries 0.30 FEXX on its throat 0.707 s; any other
    # type (a groove through the plate) carries 0.40 Fy of the plate on its thickness.
    q = (wt == "FILLET" ? 0.30 * FEXX[wg] * 0.707 * s : 0.40 * FY[sc] * tp)

    # Plate-to-beam weld, per plate: a C of two legs b along the flanges' direction and one leg c
    # at the plate end. x0 is its centroid from the beam end, J its polar moment per mm of throat.
    L = 2 * b + c
    x0 = b * (b + c) / L
    J = c * c * c / 12 + 2 * b * (c / 2) ^ 2 + 2 * (b ^ 3 / 12 + b * (b / 2 - x0) ^ 2) + c * (b - x0) ^ 2
    # Eccentricity from the support face to that centroid; both weld groups take M + V e.
    e = a + x0; Me = M + V * e

    say("ZENNOREN - Welded Shear Plate (Weld)")
    say("(stand-in for the design solver)")
    say(head[1]); say(head[2]); say("")
    say("Input")
    show("Beam grade", sb " (Fy " FY[sb] ", Fu " FU[sb] ")")
    show("Beam H / tw / tf (mm)", H " / " tw " / " tf)
    show("Plate grade", sc " (Fy " FY[sc] ", Fu " FU[sc] ")")
    show("Plates x thickness (mm)", m " x " tp)
    show("a / b / c (mm)", a " / " b " / " c)
    show("Weld", wt " " wg " (FEXX " FEXX[wg] ")")
    show("Sides at support / size", ns " / " s " mm")
    show("Shear V / moment M", V / 1000 " kN / " M / 1e6 " kN.m")
    say("")
    say("Weld groups (elastic method)")
    show("Strength per mm", sprintf("%.1f N/mm", q))
    show("e = a + b(b+c)/(2b+c)", sprintf("%.1f mm", e))
    show("Moment M + V e", sprintf("%.2f kN.m", Me / 1e6))
    say("")
    say("Ratios (demand / capacity)")
    # support: ns sides x m plates of length c; V / length plus Me over the section modulus
    # ns m c^2 / 6, combined; shown as forces over the whole length
    Ls = ns * m * c
    fs = sqrt((V / Ls) ^ 2 + (6 * Me / (ns * m * c * c)) ^ 2)
    r1 = ratio("Weld shear capacity ratio (support)", fs * Ls, q * Ls)
    # plate-to-beam C, each plate taking V / m and Me / m: V / L plus Me r / J at the corner at
    # the plate end (A) and at the leg's end at the beam end (B), where the moment's vertical part
    # works against the direct shear
    fh = Me / m * (c / 2) / J
    fa = sqrt((V / m / L + Me / m * (b - x0) / J) ^ 2 + fh ^ 2)
    fb = sqrt((V / m / L - Me / m * x0 / J) ^ 2 + fh ^ 2)
    r2 = ratio("Weld shear capacity at point A", fa * m * L, q * m * L)
    r3 = ratio("Weld shear capacity at point B", fb * m * L, q * m * L)
    if (note != "") { say(""); say("Notes"); printf "%s", note > OUT }
    close(OUT)

    # DUMP.out as ZENNOREN reads it (Form_Main.DesignRunMenusAndButtons.vb): one ratio a line, field
    # 1.
    put(1, 1, r1); put(2, 1, r2); put(3, 1, r3)
    dump(3)
}
EOF
