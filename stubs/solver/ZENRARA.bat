#!/bin/sh
# ZENRARA.bat: a stand-in for the design solver of ZENRARA (001, Angle Cleat Plate).
# The design solver is a separate program and is not part of this repository. This script stands in
# for it: it reads input.dat as ZENRARA writes it (Form_Main.DesignRunAndMenus.vb), writes DUMP.out
# with each ratio where ZENRARA reads it, and ZENRARA.out, a short report. The shared part is
# solver.awk.
# The tool passes its bin folder with a backslash, so the folder is taken from where this lies.
d=$(dirname "$0")
exec awk -v OUT="$d/ZENRARA.out" -v DUMP="$d/DUMP.out" -f "$d/solver.awk" -f /dev/stdin "$d/input.dat" <<'EOF'
END {
    # input.dat: *BOLT grade / rows columns diameter clearance; *BEAM grade / depth web flange
    # width radius; *CLEA grade / angles leg thickness; *DIST setback edge pitch; *FORC cases /
    # V M (N, N.mm); *OPTI slip deformation; *SUPP bolts at the support per angle.
    bg = boltgrade(word("BOLT", 1))
    nr = val("BOLT", 2, 1); nc = val("BOLT", 2, 2); db = val("BOLT", 2, 3); DH = db + val("BOLT", 2, 4)
    sb = steelgrade(word("BEAM", 1))
    H = val("BEAM", 2, 1); tw = val("BEAM", 2, 2); tf = val("BEAM", 2, 3)
    sc = steelgrade(word("CLEA", 1))
    m = val("CLEA", 2, 1); tp = val("CLEA", 2, 2)
    a = val("DIST", 1, 1); b = val("DIST", 1, 2); p = val("DIST", 1, 3)
    V = val("FORC", 2, 1); M = val("FORC", 2, 2)
    slip = val("OPTI", 1, 1); deform = val("OPTI", 1, 2)
    ns = val("SUPP", 1, 1)

    Ab = PI * db * db / 4
    # Beam web leg: the bolt group through the web takes V at the support face and M, so it
    # carries V and M + V e; one angle is one shear plane, two angles are two.
    e = a + b + (nc - 1) * p / 2         # support face to the centroid of the web bolt group
    R = group(nr, nc, p, V, M + V * e)   # force on the most loaded web bolt
    Lw = b + (nr - 1) * p                # top edge to the bottom web bolt, down the bolt column
    Lt = b + (nc - 1) * p                # beam end to the far bolt column
    # Support leg: each of the m angles takes V/m and M/m on its ns bolts in one column at pitch c.
    Rs = group(ns, 1, p, V / m, M / m)   # force on the most loaded support bolt
    Ls = b + (ns - 1) * p                # top edge to the bottom support bolt

    say("ZENRARA - Angle Cleat Plate")
    say("(stand-in for the design solver)")
    say(head[1]); say(head[2]); say("")
    say("Input")
    show("Bolt grade", bg)
    show("  Fv / slip Fv (N/mm2)", FV[bg] " / " FSL[bg])
    show("Web bolts, rows x cols", nr " x " nc)
    show("Support bolts per angle", ns)
    show("Bolt dia. / hole (mm)", db " / " DH)
    show("Beam grade", sb " (Fy " FY[sb] ", Fu " FU[sb] ")")
    show("Beam H / tw / tf", H " / " tw " / " tf " mm")
    show("Angle grade", sc " (Fy " FY[sc] ", Fu " FU[sc] ")")
    show("Angles x thick. (mm)", m " x " tp)
    show("Setback/edge/pitch (mm)", a " / " b " / " p)
    show("Shear V / moment M", V / 1000 " kN / " M / 1e6 " kN.m")
    show("Slip critical / deform.", (slip ? "yes" : "no") " / " (deform ? "yes" : "no"))
    say("")
    say("Bolt forces")
    show("Web e = a+b+(cols-1)c/2", sprintf("%.1f mm", e))
    show("Web, most loaded bolt", sprintf("%.2f kN", R / 1000))
    show("Support, most loaded bolt", sprintf("%.2f kN", Rs / 1000))
    say("")
    say("Ratios (demand / capacity)")
    # web bolt shear: most loaded web bolt against m shear planes x Fv x bolt area
    r1 = ratio("Bolt max. shear capacity ratio", R, m * FV[bg] * Ab)
    # beam web bearing: most loaded web bolt against Fp x diameter x web thickness
    r2 = ratio("Beam bearing capacity ratio", R, fp(FU[sb], deform) * db * tw)
    # beam web tearing: V against block tearing of the web (down the bolt column, across to the end)
    r3 = ratio("Beam tearing capacity ratio", V, block(net(Lw, nr - 0.5, tw), net(Lt, nc - 0.5, tw), FU[sb]))
    # angle web leg bearing: most loaded web bolt against Fp x diameter x m leg thicknesses
    r4 = ratio("Cleat bearing capacity ratio", R, fp(FU[sc], deform) * db * m * tp)
    # angle web leg tearing: V against block tearing of the m web legs
    r5 = ratio("Cleat tearing capacity ratio", V, block(net(Lw, nr - 0.5, m * tp), net(Lt, nc - 0.5, m * tp), FU[sc]))
    # support bolt shear: most loaded support bolt against Fv x bolt area (one shear plane)
    r6 = ratio("Support bolt shear capacity ratio", Rs, FV[bg] * Ab)
    # support leg bearing: most loaded support bolt against Fp x diameter x leg thickness
    r7 = ratio("Support bearing capacity ratio", Rs, fp(FU[sc], deform) * db * tp)
    # support leg tearing: V/m against 0.30 Fu on the net shear plane down the support bolts
    r8 = ratio("Support tearing capacity ratio", V / m, block(net(Ls, ns - 0.5, tp), 0, FU[sc]))
    # slip: most loaded web bolt against m planes x the slip-critical Fv x bolt area
    r9 = 0
    if (slip) r9 = ratio("Bolt slip resistance ratio (service)", R, m * FSL[bg] * Ab)
    if (note != "") { say(""); say("Notes"); printf "%s", note > OUT }
    close(OUT)

    # DUMP.out as ZENRARA reads it (Form_Main.DesignRunAndMenus.vb): line, field (15 characters
    # each).
    put(1, 3, r1); put(3, 2, r2); put(4, 1, r3); put(5, 2, r4); put(6, 1, r5)
    put(7, 3, r6); put(8, 2, r7); put(9, 1, r8); put(10, 2, r9)
    dump(10)
}
EOF
