Imports Xunit

''' <summary>The selection dialogs over the database, through the OleDb stand-in.</summary>
Public Class DataTests
    Implements IDisposable

    ''' <summary>
    ''' Forms returns NORROFEN's My.Forms collection, whose default form instances are created when
    ''' first read.
    ''' </summary>
    Private Shared ReadOnly Property Forms As Global.NORROFEN.My.MyProject.MyForms
        Get
            Return Global.NORROFEN.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test and calls Dispose after it. Closing
    ''' Form_Main here means the next test reads a new default main form.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.Form_Main.Close()
    End Sub

    ''' <summary>
    ''' GetItemText returns the text each item shows, so the checks compare the names a user sees,
    ''' whatever objects the list holds.
    ''' </summary>
    Private Shared Function Listed(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of Object)().Select(Function(item) list.GetItemText(item)).ToArray()
    End Function

    <Fact>
    Public Sub The_section_dialog_fills_the_tools_boxes_from_the_chosen_sections_row()
        Forms.Form_Main.Show()
        ' F10T goes into the bolt grade box first. Finding A325-X there afterwards shows that the
        ' section pick overwrites the bolt grade too.
        Forms.Form_Main.TextBox_BOLT1.Text = "F10T"
        Forms.Form_Section.Show()
        Pump()
        Assert.Equal(8, Listed(Forms.Form_Section.ListBox).Length)
        ' With the box unticked, 8 sections are listed and none of their names ends with a star.
        Assert.DoesNotContain(Listed(Forms.Form_Section.ListBox), Function(name) name.EndsWith("*"))
        Forms.Form_Section.ListBox.SelectedValue = "H400x200x8x13"
        Forms.Form_Section.Button_OK.PerformClick()
        With Forms.Form_Main
            Assert.Equal({"H400x200x8x13", "SM400", "400", "8", "13", "200", "13", "A325-X", "6", "2", "20", "SM400", "22", "40", "70", "155", "115"},
                         {.TextBox_Section.Text, .TextBox_BEAM1.Text, .TextBox_BEAM2.Text, .TextBox_BEAM3.Text, .TextBox_BEAM4.Text, .TextBox_BEAM5.Text, .TextBox_BEAM6.Text,
                          .TextBox_BOLT1.Text, .TextBox_BOLT2.Text, .TextBox_BOLT3.Text, .TextBox_BOLT4.Text, .TextBox_CLEAT1.Text, .TextBox_CLEAT3.Text,
                          .TextBox_DIST2.Text, .TextBox_DIST3.Text, .TextBox_FORC2.Text, .TextBox_FORC3.Text})
            Assert.True(.Enabled)
        End With
    End Sub

    <Fact>
    Public Sub Ticking_the_box_lists_the_starred_sections_too_and_takes_the_pick_from_that_list()
        Forms.Form_Main.Show()
        Forms.Form_Section.Show()
        Pump()
        Forms.Form_Section.CheckBox.Checked = True
        ' Ticking the box lists 12 names in the second list, ListBox1, starred sections included.
        ' OK then takes its pick from that list, not from ListBox.
        Assert.Equal(12, Listed(Forms.Form_Section.ListBox1).Length)
        Forms.Form_Section.ListBox1.SelectedValue = "H396x199x7x11*"
        Forms.Form_Section.Button_OK.PerformClick()
        Assert.Equal({"H396x199x7x11*", "396", "7"}, {Forms.Form_Main.TextBox_Section.Text, Forms.Form_Main.TextBox_BEAM2.Text, Forms.Form_Main.TextBox_BEAM3.Text})
    End Sub

    <Fact>
    Public Sub Cancel_leaves_the_boxes_as_they_were()
        Forms.Form_Main.Show()
        Forms.Form_Main.TextBox_BEAM2.Text = "123"
        Forms.Form_Section.Show()
        Pump()
        Forms.Form_Section.Button_Cancel.PerformClick()
        ' Cancel writes nothing back to the main form and re-enables it.
        Assert.Equal("123", Forms.Form_Main.TextBox_BEAM2.Text)
        Assert.True(Forms.Form_Main.Enabled)
    End Sub
End Class
