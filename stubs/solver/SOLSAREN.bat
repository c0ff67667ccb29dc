#!/bin/sh
# SOLSAREN.bat: a stand-in for the design solver of SOLSAREN (006, Welded Shear Plate).
# The design solver is a separate program and is not part of this repository. This script stands in
# for it: it reads input.dat as SOLSAREN writes it (Form_Main.DesignRunMenusAndButtons.vb), writes
# DUMP.out with each ratio where SOLSAREN reads it, and SOLSAREN.out, a short report. The shared
# part is solver.awk.
# The tool passes its bin folder with a backslash, so the folder is taken from where this lies.
d=$(dirname "$0")
exec awk -v OUT="$d/SOLSAREN.out" -v DUMP="$d/DUMP.out" -f "$d/solver.awk" -f /dev/stdin "$d/input.dat" <<'EOF'
END {
    # input.dat: *BOLT grade / rows columns diameter clearance; *BEAM grade / depth web flange
    # width radius; *CLEA grade / plates thickness; *DIST setback edge pitch; *FORC cases / V M
    # (N, N.mm); *WELD type / grade / sides size; *OPTI slip deformation.
    bg = boltgrade(word("BOLT", 1))
    nr = val("BOLT", 2, 1); nc = val("BOLT", 2, 2); db = val("BOLT", 2, 3); DH = db + val("BOLT", 2, 4)
    sb = steelgrade(word("BEAM", 1))
    H = val("BEAM", 2, 1); tw = val("BEAM", 2, 2); tf = val("BEAM", 2, 3)
    sc = steelgrade(word("CLEA", 1))
    m = val("CLEA", 2, 1); tp = val("CLEA", 2, 2)
    a = val("DIST", 1, 1); b = val("DIST", 1, 2); p = val("DIST", 1, 3)
    V = val("FORC", 2, 1); M = val("FORC", 2, 2)
    slip = val("OPTI", 1, 1); deform = val("OPTI", 1, 2)

    nb = nr * nc; Ab = PI * db * db / 4
    e = a + b + (nc - 1) * p / 2         # weld line to the centroid of the bolt group
    Mt = M + V * e                       # moment on the bolt group
    R = group(nr, nc, p, V, Mt)          # force on the most loaded bolt
    Lp = (nr - 1) * p + 2 * b            # plate depth
    Lw = (H + (nr - 1) * p) / 2          # beam top to the bottom bolt (group centred on the depth)
    Lt = b + (nc - 1) * p                # end edge to the far bolt column

    say("SOLSAREN - Welded Shear Plate")
    say("(stand-in for the design solver)")
    say(head[1]); say(head[2]); say("")
    say("Input")
    show("Bolt grade", bg)
    show("  Fv / slip Fv (N/mm2)", FV[bg] " / " FSL[bg])
    show("Bolts, rows x columns", nr " x " nc)
    show("Bolt dia. / hole (mm)", db " / " DH)
    show("Beam grade", sb " (Fy " FY[sb] ", Fu " FU[sb] ")")
    show("Beam H / tw / tf (mm)", H " / " tw " / " tf)
    show("Plate grade", sc " (Fy " FY[sc] ", Fu " FU[sc] ")")
    show("Plates x thickness (mm)", m " x " tp)
    show("Setback/edge/pitch (mm)", a " / " b " / " p)
    show("Weld", word("WELD", 1) " " word("WELD", 2) ", " val("WELD", 3, 1) " x " val("WELD", 3, 2) " mm")
    show("Shear V / moment M", V / 1000 " kN / " M / 1e6 " kN.m")
    show("Slip critical / deform.", (slip ? "yes" : "no") " / " (deform ? "yes" : "no"))
    say("")
    say("Bolt group (elastic method)")
    show("e = a + b + (cols-1)c/2", sprintf("%.1f mm", e))
    show("Moment M + V e", sprintf("%.2f kN.m", Mt / 1e6))
    show("Most loaded bolt", sprintf("%.2f kN", R / 1000))
    say("")
    say("Ratios (demand / capacity)")
    # bolt shear: corner bolt force against m shear planes x Fv x bolt area
    r1 = ratio("Bolt max. shear capacity ratio", R, m * FV[bg] * Ab)
    # beam bearing: corner bolt force against Fp x diameter x web thickness
    r2 = ratio("Beam bearing capacity ratio", R, fp(FU[sb], deform) * db * tw)
    # beam tearing: V against block tearing of the web (shear along the bolt column to the top,
    # tension across the columns to the beam end)
    r3 = ratio("Beam tearing capacity ratio", V, block(net(Lw, nr - 0.5, tw), net(Lt, nc - 0.5, tw), FU[sb]))
    # plate bearing: corner bolt force against Fp x diameter x total plate thickness
    r4 = ratio("Cleat bearing capacity ratio", R, fp(FU[sc], deform) * db * m * tp)
    # plate tearing: V against block tearing of the plates (edge b + pitches down, b + pitches across)
    r5 = ratio("Cleat tearing capacity ratio", V, block(net(b + (nr - 1) * p, nr - 0.5, m * tp), net(Lt, nc - 0.5, m * tp), FU[sc]))
    # plate shear: V against the lesser of 0.40 Fy on the gross and 0.30 Fu on the net section
    cg = 0.40 * FY[sc] * Lp * m * tp; cn = 0.30 * FU[sc] * net(Lp, nr, m * tp)
    r6 = ratio("Cleat shear resistance capacity ratio", V, (cg < cn ? cg : cn))
    # slip: corner bolt force against m slip planes x slip-critical Fv x bolt area
    r7 = 0
    if (slip) r7 = ratio("Bolt slip resistance ratio (service)", R, m * FSL[bg] * Ab)
    if (note != "") { say(""); say("Notes"); printf "%s", note > OUT }
    close(OUT)

    # DUMP.out as SOLSAREN reads it (Form_Main.DesignRunMenusAndButtons.vb): line, field (15
    # characters each).
    put(1, 3, r1); put(3, 2, r2); put(4, 1, r3); put(5, 2, r4); put(6, 1, r5); put(13, 3, r6); put(15, 2, r7)
    dump(15)
}
EOF
