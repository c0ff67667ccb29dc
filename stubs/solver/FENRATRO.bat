#!/bin/sh
# FENRATRO.bat: a stand-in for the design solver of FENRATRO (004, Bending Splice Plate).
# The design solver is a separate program and is not part of this repository. This script stands in
# for it: it reads input.dat as FENRATRO writes it (Form_Main.DesignRunAndFileMenu.vb), writes
# DUMP.out with each ratio where FENRATRO reads it, and FENRATRO.out, a short report. The shared
# part is solver.awk.
# The tool passes its bin folder with a backslash, so the folder is taken from where this lies.
d=$(dirname "$0")
exec awk -v OUT="$d/FENRATRO.out" -v DUMP="$d/DUMP.out" -f "$d/solver.awk" -f /dev/stdin "$d/input.dat" <<'EOF'
END {
    # input.dat: *BOLT grade / rows columns diameter clearance; *BEAM grade / depth web flange
    # width radius; *CLEA grade / web plates thickness; *DIST setback edge pitch; *FORC cases /
    # V M (N, N.mm); *OPTI slip deformation; *FSPL flange plate thickness, flange plates, bolt
    # rows along the flange; *STAG end distance, gage, flange pitch, distance between the two
    # bolt lines across the flange.
    bg = boltgrade(word("BOLT", 1))
    nr = val("BOLT", 2, 1); nc = val("BOLT", 2, 2); db = val("BOLT", 2, 3); DH = db + val("BOLT", 2, 4)
    sb = steelgrade(word("BEAM", 1))
    H = val("BEAM", 2, 1); tw = val("BEAM", 2, 2); tf = val("BEAM", 2, 3); B = val("BEAM", 2, 4)
    sc = steelgrade(word("CLEA", 1))
    m = val("CLEA", 2, 1); tp = val("CLEA", 2, 2)
    a = val("DIST", 1, 1); b = val("DIST", 1, 2); p = val("DIST", 1, 3)
    V = val("FORC", 2, 1); M = val("FORC", 2, 2)
    slip = val("OPTI", 1, 1); deform = val("OPTI", 1, 2)
    tfp = val("FSPL", 1, 1); nfp = val("FSPL", 1, 2); nfr = val("FSPL", 1, 3)
    s1 = val("STAG", 1, 1); s2 = val("STAG", 1, 2); s3 = val("STAG", 1, 3); s4 = val("STAG", 1, 4)

    Ab = PI * db * db / 4
    # Web: the web plates carry V; the bolt group on one side of the splice takes V and V e.
    e = a + b + (nc - 1) * p / 2         # splice line to the centroid of the web bolt group
    R = group(nr, nc, p, V, V * e)       # force on the most loaded web bolt
    Lw = (H + (nr - 1) * p) / 2          # beam top to the bottom web bolt
    Lt = b + (nc - 1) * p                # end edge to the far web bolt column
    # Flanges: the flange plates carry M as a couple, F = M / (H - tf), over two bolt lines of
    # nfr bolts each; one flange plate is one shear plane, two or more are two.
    F = M / (H - tf)
    nf = 2 * nfr
    mf = (nfp >= 2 ? 2 : 1)
    Lf = s1 + (nfr - 1) * s3             # end edge to the last flange bolt, along each bolt line

    say("FENRATRO - Bending Splice Plate")
    say("(stand-in for the design solver)")
    say(head[1]); say(head[2]); say("")
    say("Input")
    show("Bolt grade", bg)
    show("  Fv / slip Fv (N/mm2)", FV[bg] " / " FSL[bg])
    show("Web bolts, rows x cols", nr " x " nc)
    show("Bolt dia. / hole (mm)", db " / " DH)
    show("Beam grade", sb " (Fy " FY[sb] ", Fu " FU[sb] ")")
    show("Beam H / tw / tf / B", H " / " tw " / " tf " / " B " mm")
    show("Plate grade", sc " (Fy " FY[sc] ", Fu " FU[sc] ")")
    show("Web plates x thick. (mm)", m " x " tp)
    show("Setback/edge/pitch (mm)", a " / " b " / " p)
    show("Flange plates x thick.", nfp " x " tfp " mm")
    show("Flange bolts", "2 lines x " nfr " rows")
    show("End/gage/pitch/lines", s1 " / " s2 " / " s3 " / " s4 " mm")
    show("Shear V / moment M", V / 1000 " kN / " M / 1e6 " kN.m")
    show("Slip critical / deform.", (slip ? "yes" : "no") " / " (deform ? "yes" : "no"))
    say("")
    say("Bolt forces")
    show("Web e = a+b+(cols-1)c/2", sprintf("%.1f mm", e))
    show("Web, most loaded bolt", sprintf("%.2f kN", R / 1000))
    show("Flange F = M / (H - tf)", sprintf("%.2f kN", F / 1000))
    say("")
    say("Ratios (demand / capacity)")
    # web bolt shear: corner bolt force against m shear planes x Fv x bolt area
    r1 = ratio("Bolt max. shear capacity ratio", R, m * FV[bg] * Ab)
    # beam web bearing: corner bolt force against Fp x diameter x web thickness
    r2 = ratio("Beam bearing capacity ratio", R, fp(FU[sb], deform) * db * tw)
    # beam web tearing: V against block tearing of the web (down the bolt column, across to the end)
    r3 = ratio("Beam tearing capacity ratio", V, block(net(Lw, nr - 0.5, tw), net(Lt, nc - 0.5, tw), FU[sb]))
    # web plate bearing: corner bolt force against Fp x diameter x total plate thickness
    r4 = ratio("Cleat bearing capacity ratio", R, fp(FU[sc], deform) * db * m * tp)
    # web plate tearing: V against block tearing of the web plates
    r5 = ratio("Cleat tearing capacity ratio", V, block(net(b + (nr - 1) * p, nr - 0.5, m * tp), net(Lt, nc - 0.5, m * tp), FU[sc]))
    # flange bolt shear: F against nf bolts x mf shear planes x Fv x bolt area
    r6 = ratio("Flange maximum shear capacity ratio", F, nf * mf * FV[bg] * Ab)
    # beam flange bearing: F against nf x Fp x diameter x flange thickness
    r7 = ratio("Flange beam bearing capacity ratio", F, nf * fp(FU[sb], deform) * db * tf)
    # beam flange tearing: F against the two outer blocks of the flange (along each bolt line,
    # across from the line to the flange edge)
    r8 = ratio("Flange beam tearing capacity ratio", F, block(2 * net(Lf, nfr - 0.5, tf), 2 * net((B - s4) / 2, 0.5, tf), FU[sb]))
    # flange plate bearing: F against nf x Fp x diameter x total flange plate thickness
    r9 = ratio("Flange cleat bearing capacity ratio", F, nf * fp(FU[sc], deform) * db * nfp * tfp)
    # flange plate tearing: F against the two outer blocks of the plates (edge s1 + s2 across)
    r10 = ratio("Flange cleat tearing capacity ratio", F, block(2 * net(Lf, nfr - 0.5, nfp * tfp), 2 * net(s1 + s2, 0.5, nfp * tfp), FU[sc]))
    # slip: web corner bolt force, and F over the flange bolts, against the slip-critical Fv
    r11 = 0; r12 = 0
    if (slip) {
        r11 = ratio("Cleat slip resistance ratio (service)", R, m * FSL[bg] * Ab)
        r12 = ratio("Flange slip resistance ratio (service)", F, nf * mf * FSL[bg] * Ab)
    }
    if (note != "") { say(""); say("Notes"); printf "%s", note > OUT }
    close(OUT)

    # DUMP.out as FENRATRO reads it (Form_Main.DesignRunAndFileMenu.vb): line, field (15 characters
    # each).
    put(1, 3, r1); put(4, 2, r2); put(5, 1, r3); put(7, 2, r4); put(8, 1, r5)
    put(16, 3, r6); put(16, 5, r7); put(17, 3, r8); put(17, 4, r9); put(18, 2, r10)
    put(22, 2, r11); put(23, 1, r12)
    dump(23)
}
EOF
