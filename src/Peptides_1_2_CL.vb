' Calculates masses for two peptides joined by a crosslinker, using the residues the user
' highlights in two sequence boxes. Typed text is filtered down to the 20 residue letters.
' Selection events in either box record positions and call CalculateMasses, which sums residue
' masses from table a, adds the linker masses from CLM, CLcl1 and CLcl2 for the combo box index,
' and lists b and y fragment masses. All handlers share the class fields, so CL and CLN must be
' set before any calculation; the constructor does this through the combo box, and each clear
' button resets one peptide's fields.
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Public Class Peptides_1_2_CL
    ''' <summary>
    ''' a holds residue masses indexed by the ASCII code of the one-letter symbol (a(65) is A); CLM,
    ''' CLcl1 and CLcl2 hold per-linker masses indexed by CL, the combo box index, with entries 0 to
    ''' 8 filled.
    ''' </summary>
    Dim a(300), CLM(10), CLcl1(10), CLcl2(10) As Double
    ''' <summary>
    ''' S, E and L are the 1-based start, inclusive end and length of the selection in the peptide-1
    ''' (suffix 1) and peptide-2 (suffix 2) boxes; CL and CLN are the selected linker's index and
    ''' text.
    ''' </summary>
    Dim S1, L1, E1, S2, L2, E2, CL As Integer, CLN As String

    ''' <summary>
    ''' Clears the peptide-1 input, position and mass boxes and all three result lists, leaving the
    ''' peptide-2 fields intact.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox13.Text = ""
        TextBox14.Text = ""
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
    End Sub

    ''' <summary>
    ''' Peptide-2 counterpart of Button1_Click; the shared lists are cleared here too.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TextBox7.Text = ""
        TextBox8.Text = ""
        TextBox9.Text = ""
        TextBox10.Text = ""
        TextBox11.Text = ""
        TextBox12.Text = ""
        TextBox15.Text = ""
        TextBox16.Text = ""
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
    End Sub

    ''' <summary>
    ''' Recomputes every displayed mass from the current selections and linker, reading only
    ''' SelectedText, so unselected residues are ignored. Peptide masses go to TextBox6 and
    ''' TextBox11, the crosslinked total to TextBox12, masses with the CLcl1/CLcl2 amounts to
    ''' TextBox13 to 16, and fragment tables to the lists.
    ''' </summary>
    Private Sub CalculateMasses()
        Dim b, c, d As String 'residue symbols
        Dim H As Object = 1.00783, H2O As Object = 18.01057, H3O As Object = 19.01839
        Dim i, j, k, l, m, n, o, p, q As Object, Pos As Integer
        Dim Seq1, Seq2 As Object
        TextBox6.Text = ""
        TextBox11.Text = ""
        TextBox12.Text = ""
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        'calculate full mass peptide-1
        Seq1 = TextBox1.SelectedText
        ' The full mass starts at H3O and adds each selected residue; selecting GA gives 19.01839
        ' + 57.021464 + 71.037114 = 147.076968, shown as 147.0770.
        i = Len(Seq1)
        k = H3O
        ' With no selection the mass stays at H3O alone, and Seq1 gets a placeholder so TextBox5
        ' still shows both ends of the link.
        If i = 0 Then
            k = H3O
            Seq1 = "HO"
        End If
        For Pos = 1 To i
            b = Mid(Seq1, Pos, 1)
            k += a(Asc(b))
        Next
        ' m and n add the linker's CLcl1 and CLcl2 amounts; a zero table entry leaves the box
        ' blank rather than repeating the bare mass.
        m = k + CLcl1(CL)
        n = k + CLcl2(CL)
        If CLcl1(CL) > 0 Then TextBox13.Text = Format(m, "######.0000") Else TextBox13.Text = ""
        If CLcl2(CL) > 0 Then TextBox14.Text = Format(n, "######.0000") Else TextBox14.Text = ""
        'calculate full mass peptide-2
        Seq2 = TextBox7.SelectedText
        j = Len(Seq2)
        o = H3O
        If j = 0 Then
            o = H3O
            Seq2 = "OH"
        End If
        ' Replaces what the KeyUp handlers put in TextBox5 with the peptide1-linker-peptide2
        ' label.
        TextBox5.Text = Seq1 + "-" + CLN + "-" + Seq2
        TextBox5.SelectionLength = 1
        For Pos = 1 To j
            d = Mid(Seq2, Pos, 1)
            o += a(Asc(d))
        Next
        p = o + CLcl1(CL)
        q = o + CLcl2(CL)
        If CLcl1(CL) > 0 Then TextBox15.Text = Format(p, "######.0000") Else TextBox15.Text = ""
        If CLcl2(CL) > 0 Then TextBox16.Text = Format(q, "######.0000") Else TextBox16.Text = ""
        'full mass crosslinked peptides
        l = k + o + CLM(CL)
        TextBox6.Text = Format(k, "######.0000")
        TextBox11.Text = Format(o, "######.0000")
        TextBox12.Text = Format(l, "######.0000")
        Dim R As Integer, X As String
        Dim C0, O0, MaxLength, ColumnWidth As Object
        Dim C10, CR10, X0, CC1, XC1, CC2, XC2 As Double
        Dim A2, B2, Z2, ZR2, Y2, YR2, C1, X12, C2, X2, ZB0, ZBCL2 As String
        Dim C40, CR40, X40, CC4, XC4, CC5, XC5 As Double
        Dim A4, B4, Z4, ZR4, Y4, YR4, C4, X42, C5, X5, Z20, Z24 As String
        C0 = H
        O0 = H
        ColumnWidth = 12
        MaxLength = i
        If j > i Then MaxLength = j
        ' Row R describes cleavage after residue R of each peptide. The loop runs to the longer
        ' peptide's length minus one, so the shorter peptide's half is blank once R passes its
        ' last cleavage.
        For R = 1 To MaxLength - 1
            c = Mid(Seq1, R, 1)
            If R < i Then
                ' C0 accumulates the b-fragment mass starting from H, and C10 is the complementary
                ' y mass, k - C0 + H; for GA at R = 1, C0 = 1.00783 + 57.021464 = 58.029294 and
                ' C10 = 147.076968 - 58.029294 + 1.00783 = 90.055504.
                C0 += a(Asc(c))
                C10 = k - C0 + H
                ' CR10 and X0 are the same b and y fragments still carrying the linker and the
                ' whole second peptide.
                CR10 = C0 + CLM(CL) + o
                X0 = l - C0 + H
                A2 = Format(R, "###")
                ' Index labels are padded to 4 characters, and with one residue letter and two
                ' 12-character masses per side, each peptide-1 row is 66 characters, matching the
                ' Space(66) used when peptide 1 has no fragment in this row.
                A2 += Space(4 - Len(A2))
                B2 = Format(i - R, "###")
                B2 += Space(4 - Len(B2))
                Z2 = Format(C0, "######.0000")
                ' Each mass is right-aligned in a 12-character column, set by ColumnWidth.
                Z2 = Space(ColumnWidth - Len(Z2)) + Z2
                ZR2 = Format(CR10, "######.0000")
                ZR2 = Space(ColumnWidth - Len(ZR2)) + ZR2
                Y2 = Format(C10, "######.0000")
                Y2 = Space(ColumnWidth - Len(Y2)) + Y2
                YR2 = Format(X0, "######.0000")
                YR2 = Space(ColumnWidth - Len(YR2)) + YR2
                ' Columns are the charge tag, b index, residue at R, b mass and linked b mass,
                ' then the y index i - R (residues remaining), residue R + 1, y mass and linked y
                ' mass.
                ZB0 = "+1  b" + A2 + c + Z2 + ZR2 + "  y" + B2 + Mid(Seq1, R + 1, 1) + Y2 + YR2
                ' ListBox2 gets rows only when the linker has a nonzero CLcl1 entry; the CLcl2
                ' columns are added only when that entry is also nonzero, otherwise the rows are
                ' 24 characters shorter.
                If CLcl1(CL) > 0 Then
                    CC1 = C0 + CLcl1(CL)
                    XC1 = C10 + CLcl1(CL)
                    C1 = Format(CC1, "######.0000")
                    C1 = Space(ColumnWidth - Len(C1)) + C1
                    X12 = Format(XC1, "######.0000")
                    X12 = Space(ColumnWidth - Len(X12)) + X12
                    If CLcl2(CL) > 0 Then
                        CC2 = C0 + CLcl2(CL)
                        XC2 = C10 + CLcl2(CL)
                        C2 = Format(CC2, "######.0000")
                        C2 = Space(ColumnWidth - Len(C2)) + C2
                        X2 = Format(XC2, "######.0000")
                        X2 = Space(ColumnWidth - Len(X2)) + X2
                    Else
                        C2 = ""
                        X2 = ""
                    End If
                    ZBCL2 = "+1  b" + A2 + c + Z2 + C1 + C2 + "  y" + B2 + Mid(Seq1, R + 1, 1) + Y2 + X12 + X2
                    ListBox2.Items.Add(ZBCL2)
                End If
            Else
                ZB0 = Space(66)
            End If
            ' Same steps for peptide 2, with k and o swapped in the linked masses.
            d = Mid(Seq2, R, 1)
            If R < j Then
                O0 += a(Asc(d))
                C40 = o - O0 + H
                CR40 = O0 + CLM(CL) + k
                X40 = l - O0 + H
                A4 = Format(R, "###")
                A4 += Space(4 - Len(A4))
                B4 = Format(j - R, "###")
                B4 += Space(4 - Len(B4))
                Z4 = Format(O0, "######.0000")
                Z4 = Space(ColumnWidth - Len(Z4)) + Z4
                ZR4 = Format(CR40, "######.0000")
                ZR4 = Space(ColumnWidth - Len(ZR4)) + ZR4
                Y4 = Format(C40, "######.0000")
                Y4 = Space(ColumnWidth - Len(Y4)) + Y4
                YR4 = Format(X40, "######.0000")
                YR4 = Space(ColumnWidth - Len(YR4)) + YR4
                ' This half has no charge tag, so it is 64 characters, matching Space(64).
                Z20 = "  b" + A4 + d + Z4 + ZR4 + "  y" + B4 + Mid(Seq2, R + 1, 1) + Y4 + YR4
                If CLcl1(CL) > 0 Then
                    CC4 = O0 + CLcl1(CL)
                    XC4 = C40 + CLcl1(CL)
                    C4 = Format(CC4, "######.0000")
                    C4 = Space(ColumnWidth - Len(C4)) + C4
                    X42 = Format(XC4, "######.0000")
                    X42 = Space(ColumnWidth - Len(X42)) + X42
                    If CLcl2(CL) > 0 Then
                        CC5 = O0 + CLcl2(CL)
                        XC5 = C40 + CLcl2(CL)
                        C5 = Format(CC5, "######.0000")
                        C5 = Space(ColumnWidth - Len(C5)) + C5
                        X5 = Format(XC5, "######.0000")
                        X5 = Space(ColumnWidth - Len(X5)) + X5
                    Else
                        C5 = ""
                        X5 = ""
                    End If
                    Z24 = "+1  b" + A4 + d + Z4 + C4 + C5 + "  y" + B4 + Mid(Seq2, R + 1, 1) + Y4 + X42 + X5
                    ListBox3.Items.Add(Z24)
                End If
            Else
                Z20 = Space(64)
            End If
            ' ListBox1 shows the peptide-1 and peptide-2 fragments for the same R side by side.
            X = ZB0 + Z20
            ListBox1.Items.Add(X)
        Next
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Uppercases, then keeps only the 20 residue letters; for example ab1c becomes AC because
        ' B and 1 are not in Residues.
        TextBox1.Text = UCase(TextBox1.Text)
        Dim Typed, Kept As String
        Dim Residues As String = "ACDEFGHIKLMNPQRSTVWY", Letter As String, Pos As Integer
        Typed = TextBox1.Text
        Kept = ""
        For Pos = 1 To Len(Typed)
            Letter = Mid(Typed, Pos, 1)
            If InStr(Residues, Letter) > 0 Then Kept += Letter
        Next
        ' Assigning Text can raise this event again, but the filtered text is already clean and
        ' passes through unchanged; the caret is placed at the end so typing continues there.
        TextBox1.Text = Kept
        TextBox1.SelectionStart = Len(Kept)
    End Sub

    ''' <summary>
    ''' Same filter for the peptide-2 box.
    ''' </summary>
    Private Sub TextBox7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        TextBox7.Text = UCase(TextBox7.Text)
        Dim Typed, Kept As String
        Dim Residues As String = "ACDEFGHIKLMNPQRSTVWY", Letter As String, Pos As Integer
        Typed = TextBox7.Text
        Kept = ""
        For Pos = 1 To Len(Typed)
            Letter = Mid(Typed, Pos, 1)
            If InStr(Residues, Letter) > 0 Then Kept += Letter
        Next
        TextBox7.Text = Kept
        TextBox7.SelectionStart = Len(Kept)
    End Sub

    ''' <summary>
    ''' Shows the 1-based start, inclusive end and length of the selection, so selecting CDE from
    ''' the second character gives 2, 4 and 3, then recalculates so keyboard selection updates the
    ''' masses.
    ''' </summary>
    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        TextBox2.Text = TextBox1.SelectionStart + 1
        TextBox3.Text = TextBox1.SelectionStart + TextBox1.SelectionLength
        TextBox4.Text = TextBox1.SelectionLength
        TextBox5.Text = TextBox1.SelectedText
        L1 = TextBox1.SelectionLength
        CalculateMasses()
    End Sub

    ''' <summary>
    ''' Peptide-2 counterpart of TextBox1_KeyUp.
    ''' </summary>
    Private Sub TextBox7_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyUp
        TextBox8.Text = TextBox7.SelectionStart + 1
        TextBox9.Text = TextBox7.SelectionStart + TextBox7.SelectionLength
        TextBox10.Text = TextBox7.SelectionLength
        TextBox5.Text = TextBox7.SelectedText
        L2 = TextBox7.SelectionLength
        CalculateMasses()
    End Sub

    ''' <summary>
    ''' Records S1, E1 and L1 and recalculates after a mouse selection.
    ''' </summary>
    Private Sub TextBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseUp
        TextBox2.Text = TextBox1.SelectionStart + 1
        TextBox3.Text = TextBox1.SelectionStart + TextBox1.SelectionLength
        TextBox4.Text = TextBox1.SelectionLength
        S1 = TextBox1.SelectionStart + 1
        E1 = TextBox1.SelectionStart + TextBox1.SelectionLength
        L1 = TextBox1.SelectionLength
        ' E1 equals S1 - 1 only when the selection is empty; that branch rewrites the position
        ' boxes from the stored fields.
        If E1 > 0 Then
            If E1 = S1 - 1 Then
                If L1 > 0 Then S1 = E1 - L1 + 1
                TextBox2.Text = S1
                TextBox3.Text = E1
                TextBox4.Text = L1
            End If
        End If
        CalculateMasses()
    End Sub

    ''' <summary>
    ''' Peptide-2 counterpart of TextBox1_MouseUp.
    ''' </summary>
    Private Sub TextBox7_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox7.MouseUp
        TextBox8.Text = TextBox7.SelectionStart + 1
        TextBox9.Text = TextBox7.SelectionStart + TextBox7.SelectionLength
        TextBox10.Text = TextBox7.SelectionLength
        S2 = TextBox7.SelectionStart + 1
        E2 = TextBox7.SelectionStart + TextBox7.SelectionLength
        L2 = TextBox7.SelectionLength
        If E2 > 0 Then
            If E2 = S2 - 1 Then
                If L2 > 0 Then S2 = E2 - L2 + 1
                TextBox8.Text = S2
                TextBox9.Text = E2
                TextBox10.Text = L2
            End If
        End If
        CalculateMasses()
    End Sub

    ''' <summary>
    ''' Updates only the position boxes while the mouse moves; masses are recalculated on MouseUp or
    ''' KeyUp.
    ''' </summary>
    Private Sub TextBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseMove
        TextBox2.Text = TextBox1.SelectionStart + 1
        TextBox3.Text = TextBox1.SelectionStart + TextBox1.SelectionLength
        TextBox4.Text = TextBox1.SelectionLength
        S1 = TextBox1.SelectionStart + 1
        E1 = TextBox1.SelectionStart + TextBox1.SelectionLength
        L1 = TextBox1.SelectionLength
        If E1 > 0 Then
            If E1 = S1 - 1 Then
                If L1 > 0 Then S1 = E1 - L1 + 1
                TextBox2.Text = S1
                TextBox3.Text = E1
                TextBox4.Text = L1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Peptide-2 counterpart of TextBox1_MouseMove.
    ''' </summary>
    Private Sub TextBox7_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox7.MouseMove
        TextBox8.Text = TextBox7.SelectionStart + 1
        TextBox9.Text = TextBox7.SelectionStart + TextBox7.SelectionLength
        TextBox10.Text = TextBox7.SelectionLength
        S2 = TextBox7.SelectionStart + 1
        E2 = TextBox7.SelectionStart + TextBox7.SelectionLength
        L2 = TextBox7.SelectionLength
        If E2 > 0 Then
            If E2 = S2 - 1 Then
                If L2 > 0 Then S2 = E2 - L2 + 1
                TextBox8.Text = S2
                TextBox9.Text = E2
                TextBox10.Text = L2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the mass tables after InitializeComponent and before selecting the first linker,
    ''' because the SelectedIndexChanged this triggers runs CalculateMasses, which reads them.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' amino acid residue masses, mono-isotopic, in Daltons
        a(65) = 71.037114   'A
        a(67) = 103.00919   'C
        a(68) = 115.02694   'D
        a(69) = 129.04259   'E
        a(70) = 147.06841   'F
        a(71) = 57.021464   'G
        a(72) = 137.05891   'H
        a(73) = 113.08406   'I
        a(75) = 128.09496   'K
        a(76) = 113.08406   'L
        a(77) = 131.04049   'M
        a(78) = 114.04293   'N
        a(80) = 97.052764   'P
        a(81) = 128.05858   'Q
        a(82) = 156.10111   'R
        a(83) = 87.032029   'S
        a(84) = 101.04768   'T
        a(86) = 99.068414   'V
        a(87) = 186.07931   'W
        a(89) = 163.06333   'Y
        ' Rows 0 to 8 of CLM, CLcl1 and CLcl2 describe the same linker and must follow the combo
        ' box item order, since CL is the item index.
        CLM(0) = 137.06025
        CLM(1) = 172.9731
        CLM(2) = 225.03991
        CLM(3) = 363.04732
        CLM(4) = 264
        CLM(5) = 338.97455
        CLM(6) = 652.22885
        CLM(7) = -19.01839
        CLM(8) = 508.08899
        CLcl1(0) = 0
        CLcl1(1) = 87.99829
        CLcl1(2) = 82.00548
        CLcl1(3) = 87.99829
        CLcl1(4) = 132
        CLcl1(5) = 87.99829
        CLcl1(6) = 82.00548
        CLcl1(7) = 0
        CLcl1(8) = 54.01002
        CLcl2(0) = 0
        CLcl2(1) = 0
        CLcl2(2) = 144.04226
        CLcl2(3) = 278.07251
        CLcl2(4) = 0
        CLcl2(5) = 254
        CLcl2(6) = 571
        CLcl2(7) = 0
        CLcl2(8) = 455.08625
        ' Assigning SelectedIndex raises SelectedIndexChanged, which sets CL and CLN and runs CalculateMasses
        ' once on the empty boxes.
        ComboBox1.SelectedIndex = 0
        CL = 0
        CLN = ComboBox1.SelectedItem
    End Sub

    ''' <summary>
    ''' Switching linker updates CL and CLN, relabels TextBox5 and recalculates every mass with the
    ''' new table row.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        CL = ComboBox1.SelectedIndex
        CLN = ComboBox1.SelectedItem
        TextBox5.Text = TextBox1.SelectedText + "-" + CLN + "-" + TextBox7.SelectedText
        CalculateMasses()
    End Sub

    Private Sub Peptides_1_2_CL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
