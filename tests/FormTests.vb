Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Drives the real form as a user would. Expected masses are worked out by hand from the residue
' masses (G 57.021464, A 71.037114, PEPTIDE residues 781.349388), water 18.01057 and H 1.00783.
Public Class FormTests
    Implements IDisposable
    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own form and
    ''' starts from the state checked in the first test.
    ''' </summary>
    Private ReadOnly form As New Peptides_1_2_CL.Peptides_1_2_CL()

    ''' <summary>
    ''' Showing the form creates the control handles, so text, selection and raised events act as
    ''' they do on screen.
    ''' </summary>
    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Looks the name up only among the form's own top-level controls, and the string indexer
    ''' returns Nothing when no control has that name.
    ''' </summary>
    Private Function Box(name As String) As Control
        Return form.Controls(name)
    End Function

    Private Function Texts(ParamArray names As String()) As String()
        Return names.Select(Function(name) Box(name).Text).ToArray()
    End Function

    Private Function Rows(name As String) As String()
        Return CType(Box(name), ListBox).Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>
    ''' OnKeyUp and OnMouseUp are protected, so reflection fetches them from Control; invoking that
    ''' method on the TextBox still runs the form's override, as a real key or mouse release would.
    ''' </summary>
    Private Sub Raise(name As String, handler As String, args As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box(name), {args})
    End Sub

    ''' <summary>
    ''' The selection must be set before the release is raised, because the form reads the selection
    ''' when the key comes up.
    ''' </summary>
    Private Sub SelectByKey(name As String, text As String, start As Integer, length As Integer)
        Box(name).Text = text
        CType(Box(name), TextBox).Select(start, length)
        Raise(name, "OnKeyUp", New KeyEventArgs(Keys.ShiftKey))
    End Sub

    Private Sub SelectByMouse(name As String, text As String, start As Integer, length As Integer)
        Box(name).Text = text
        CType(Box(name), TextBox).Select(start, length)
        Raise(name, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    ''' <summary>
    ''' IndexOf returns -1 for a name the combo does not list, which clears the selection instead of
    ''' picking a reagent.
    ''' </summary>
    Private Sub Pick(reagent As String)
        Dim combo = CType(Box("ComboBox1"), ComboBox)
        combo.SelectedIndex = combo.Items.IndexOf(reagent)
    End Sub

    Private Sub SelectPeptideAndGA()
        SelectByKey("TextBox1", "PEPTIDE", 0, 7)
        SelectByKey("TextBox7", "GA", 0, 2)
    End Sub

    <Fact>
    Public Sub StartShowsEmptySelectionsWithDss()
        Assert.Equal("Peptides_1_2_CL_20101001", form.Text)
        Assert.Equal("DSS", Box("ComboBox1").Text)
        ' Each empty selection counts only water plus H: 18.01057 + 1.00783 = 19.0184.
        Assert.Equal("19.0184", Box("TextBox6").Text)
        Assert.Equal("19.0184", Box("TextBox11").Text)
        ' With DSS the cross-linked mass is both peptide masses plus 137.0602, here 19.0184 +
        ' 19.0184 + 137.0602 = 175.0970.
        Assert.Equal("175.0970", Box("TextBox12").Text)
        Assert.Equal("HO-DSS-OH", Box("TextBox5").Text)
        Assert.Empty(Rows("ListBox1"))
    End Sub

    <Fact>
    Public Sub SequencesAreUppercasedAndFilteredToResidues()
        Box("TextBox1").Text = "pep1tide x"
        Box("TextBox7").Text = "g-a!bjouxz"
        Assert.Equal("PEPTIDE", Box("TextBox1").Text)
        Assert.Equal("GA", Box("TextBox7").Text)
    End Sub

    <Fact>
    Public Sub Peptide1SelectedByKeyboardOrMouse()
        SelectByKey("TextBox1", "KPEPTIDEK", 1, 7)
        ' The expected values are the 1-based start, the end and the length of the selection, then
        ' 781.349388 + 19.0184 = 800.3678.
        Assert.Equal({"2", "8", "7", "800.3678", "PEPTIDE-DSS-OH"}, Texts("TextBox2", "TextBox3", "TextBox4", "TextBox6", "TextBox5"))

        ' A mouse move only updates the positions; the mass follows on mouse up.
        CType(Box("TextBox1"), TextBox).Select(7, 1)
        Raise("TextBox1", "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 0, 0, 0))
        Assert.Equal({"8", "8", "1", "800.3678"}, Texts("TextBox2", "TextBox3", "TextBox4", "TextBox6"))
        Raise("TextBox1", "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        ' 148.0610 is E's residue mass plus 19.0184.
        Assert.Equal("148.0610", Box("TextBox6").Text)
        Assert.Equal("E-DSS-OH", Box("TextBox5").Text)
    End Sub

    <Fact>
    Public Sub Peptide2SelectedByMouseOrKeyboard()
        SelectByMouse("TextBox7", "KGA", 1, 2)
        ' 57.021464 + 71.037114 + 19.0184 = 147.0770.
        Assert.Equal({"2", "3", "2", "147.0770", "HO-DSS-GA"}, Texts("TextBox8", "TextBox9", "TextBox10", "TextBox11", "TextBox5"))
        SelectByKey("TextBox7", "KGA", 0, 0)
        ' A zero-length selection resets the mass to 19.0184 and puts OH back in the name.
        Assert.Equal({"1", "0", "0", "19.0184", "HO-DSS-OH"}, Texts("TextBox8", "TextBox9", "TextBox10", "TextBox11", "TextBox5"))
    End Sub

    <Fact>
    Public Sub CrossLinkedMassAndFragmentsAlignWhenOnePeptideIsShorter()
        SelectPeptideAndGA()
        ' 800.3678 + 147.0770 + 137.0602 = 1084.5050.
        Assert.Equal("1084.5050", Box("TextBox12").Text)
        Dim list = Rows("ListBox1")
        Assert.Equal(6, list.Length)
        ' Each row pairs b and y ions, each shown alone and then carrying the other peptide plus
        ' the linker. For example 98.0606 + 147.0770 + 137.0602 = 382.1978, and 58.0293 + 800.3678
        ' + 137.0602 = 995.4573.
        Assert.Equal("+1  b1   P     98.0606    382.1978  y6   E    703.3150    987.4522" &
                     "  b1   G     58.0293    995.4573  y1   A     90.0555   1027.4835", list(0))
        ' PEPTIDE gives six rows and GA only one, so the shorter peptide's half of every later row
        ' is padded with spaces.
        Assert.Equal("+1  b2   E    227.1032    511.2404  y5   P    574.2724    858.4096" & Space(64), list(1))

        SelectByKey("TextBox1", "GA", 0, 2)
        SelectByKey("TextBox7", "PEPTIDE", 0, 7)
        ' With the peptides swapped, the padding moves to the left-hand half.
        Assert.Equal(Space(66) & "  b2   E    227.1032    511.2404  y5   P    574.2724    858.4096", Rows("ListBox1")(1))
    End Sub

    <Fact>
    Public Sub CleavableReagentsFillOnlyTheirCleavedMasses()
        SelectPeptideAndGA()
        Pick("EGS")
        ' EGS leaves a remnant of +82.0055 or +144.0422 on each peptide, e.g. 800.3678 + 82.0055 =
        ' 882.3733.
        Assert.Equal({"882.3733", "944.4100", "229.0824", "291.1192"}, Texts("TextBox13", "TextBox14", "TextBox15", "TextBox16"))
        Assert.Equal(6, Rows("ListBox2").Length)
        Assert.Equal({"+1  b1   G     58.0293    140.0348    202.0716  y1   A     90.0555    172.0610    234.0978"}, Rows("ListBox3"))

        Pick("DTSP")
        ' DTSP fills only one cleaved mass per peptide, 800.3678 + 87.9983 = 888.3661, and leaves
        ' the second pair of boxes empty.
        Assert.Equal({"888.3661", "", "235.0753", ""}, Texts("TextBox13", "TextBox14", "TextBox15", "TextBox16"))
        Assert.Equal({"+1  b1   G     58.0293    146.0276  y1   A     90.0555    178.0538"}, Rows("ListBox3"))

        Pick("DSS")
        Assert.Equal({"", "", "", ""}, Texts("TextBox13", "TextBox14", "TextBox15", "TextBox16"))
        Assert.Empty(Rows("ListBox2"))
        Assert.Empty(Rows("ListBox3"))
    End Sub

    <Fact>
    Public Sub ChosenReagentRecomputesWithItsMasses()
        SelectPeptideAndGA()
        Pick("EDC")
        Assert.Equal("PEPTIDE-EDC-GA", Box("TextBox5").Text)
        ' With EDC the total is 19.0184 below the plain sum: 947.4448 - 19.0184 = 928.4264.
        Assert.Equal("928.4264", Box("TextBox12").Text)
        Assert.StartsWith("+1  b1   P     98.0606    226.1192", Rows("ListBox1")(0))
    End Sub

    <Fact>
    Public Sub ClearButtonsEmptyTheirProteinsBoxes()
        SelectPeptideAndGA()
        Pick("EGS")
        CType(Box("Button1"), Button).PerformClick()
        ' Button1 clears peptide 1's boxes, the name box and its cleaved masses, but not peptide
        ' 2's.
        For Each name In {"TextBox1", "TextBox2", "TextBox3", "TextBox4", "TextBox5", "TextBox6", "TextBox13", "TextBox14"}
            Assert.Equal("", Box(name).Text)
        Next
        Assert.Empty(Rows("ListBox1"))
        Assert.Equal("GA", Box("TextBox7").Text)
        Assert.Equal("229.0824", Box("TextBox15").Text)

        CType(Box("Button2"), Button).PerformClick()
        ' Button2 also clears the cross-linked mass in TextBox12.
        For Each name In {"TextBox7", "TextBox8", "TextBox9", "TextBox10", "TextBox11", "TextBox12", "TextBox15", "TextBox16"}
            Assert.Equal("", Box(name).Text)
        Next
    End Sub
End Class
