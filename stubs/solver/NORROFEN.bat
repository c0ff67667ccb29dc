#!/bin/sh
# NORROFEN.bat: a stand-in for the design solver of NORROFEN (002, Bending Moment End Plate).
# The design solver is a separate program and is not part of this repository. This script stands in
# for it: it reads input.dat as NORROFEN writes it (Form_Main.Draw_BitmapAndDesignRun.vb), writes
# DUMP.out with each ratio where NORROFEN reads it, and NORROFEN.out, a short report. The shared
# part is solver.awk.
# The tool passes its bin folder with a backslash, so the folder is taken from where this lies.
d=$(dirname "$0")
exec awk -v OUT="$d/NORROFEN.out" -v DUMP="$d/DUMP.out" -f "$d/solver.awk" -f /dev/stdin "$d/input.dat" <<'EOF'
END {
    # input.dat: *BOLT grade / rows columns diameter clearance; *BEAM grade / depth web flange
    # width radius; *CLEA grade / plates thickness; *DIST 0 edge pitch; *FORC cases / V M
    # (N, N.mm); *OPTI slip deformation.
    bg = boltgrade(word("BOLT", 1))
    nr = val("BOLT", 2, 1); nc = val("BOLT", 2, 2); db = val("BOLT", 2, 3); DH = db + val("BOLT", 2, 4)
    sb = steelgrade(word("BEAM", 1))
    H = val("BEAM", 2, 1); tw = val("BEAM", 2, 2); tf = val("BEAM", 2, 3)
    sc = steelgrade(word("CLEA", 1))
    m = val("CLEA", 2, 1); tp = val("CLEA", 2, 2)
    b = val("DIST", 1, 2); p = val("DIST", 1, 3)
    V = val("FORC", 2, 1); M = val("FORC", 2, 2)
    slip = val("OPTI", 1, 1); deform = val("OPTI", 1, 2)

    nb = nr * nc; Ab = PI * db * db / 4
    # Bolt tension: the plate turns about its bottom (compression) edge; a bolt row at height y
    # above it takes a share of M proportional to y, so the top row of nc bolts takes
    # T = M y_top / (nc sum(y^2)) per bolt, with y = b + (i-1) c.
    sy2 = 0
    for (i = 1; i <= nr; i++) { y = b + (i - 1) * p; sy2 += y * y }
    T = M * y / (nc * sy2)
    Q = V / nb                           # shear on each bolt

    say("NORROFEN - Bending Moment End Plate")
    say("(stand-in for the design solver)")
    say(head[1]); say(head[2]); say("")
    say("Input")
    show("Bolt grade", bg)
    show("  Fv / Ft / slip (N/mm2)", FV[bg] " / " FT[bg] " / " FSL[bg])
    show("Bolts, rows x columns", nr " x " nc)
    show("Bolt dia. / hole (mm)", db " / " DH)
    show("Beam grade", sb " (Fy " FY[sb] ", Fu " FU[sb] ")")
    show("Beam H / tw / tf (mm)", H " / " tw " / " tf)
    show("Plate grade", sc " (Fy " FY[sc] ", Fu " FU[sc] ")")
    show("Plates x thickness (mm)", m " x " tp)
    show("Edge / pitch (mm)", b " / " p)
    show("Shear V / moment M", V / 1000 " kN / " M / 1e6 " kN.m")
    show("Slip critical / deform.", (slip ? "yes" : "no") " / " (deform ? "yes" : "no"))
    say("")
    say("Bolt forces")
    show("Tension, top-row bolt", sprintf("%.2f kN", T / 1000))
    show("Shear on each bolt V/n", sprintf("%.2f kN", Q / 1000))
    say("")
    say("Ratios (demand / capacity)")
    # bolt tension: top-row bolt tension against Ft x bolt area
    r1 = ratio("Bolt tensile capacity ratio", T, FT[bg] * Ab)
    # bolt shear: V/n against Fv x bolt area (one shear plane, plate to support)
    r6 = ratio("Bolt shear capacity ratio", Q, FV[bg] * Ab)
    # plate bearing: V/n against Fp x diameter x total plate thickness
    r7 = ratio("Support bearing capacity ratio", Q, fp(FU[sc], deform) * db * m * tp)
    # plate tearing: V against 0.30 Fu on the net shear planes down each bolt column (edge b + pitches)
    r8 = ratio("Support tearing capacity ratio", V, block(nc * net(b + (nr - 1) * p, nr - 0.5, m * tp), 0, FU[sc]))
    # slip: V/n against the slip-critical Fv x bolt area
    r9 = 0
    if (slip) r9 = ratio("Bolt slip resistance ratio (service)", Q, FSL[bg] * Ab)
    if (note != "") { say(""); say("Notes"); printf "%s", note > OUT }
    close(OUT)

    # DUMP.out as NORROFEN reads it (Form_Main.Draw_BitmapAndDesignRun.vb): line, field (15
    # characters each).
    put(7, 4, r6); put(7, 2, r7); put(8, 1, r8); put(9, 3, r1); put(15, 4, r9)
    dump(15)
}
EOF
