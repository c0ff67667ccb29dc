' Lets the user pick a section from one of two lists, looks up that section's row in MemberSection
' through OleDb, and copies its columns into the main form's text boxes, along with fixed material
' names. Load fills both lists from the typed dataset and disables the main form. Closing the
' form, by OK, Cancel or otherwise, enables the main form again and redraws its panel when CanDraw
' holds. The checkbox chooses which list is visible and which one OK reads.
Imports System.Data.OleDb

''' <summary>
''' Section picker that fills the main form's beam, bolt, cleat, distance, force and
''' weld fields from the database row of the chosen section.
''' </summary>
Public Class Form_Section
    Private Sub Form_Section_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.MemberSectionTableAdapter.Fill(Me.DatabaseDataSet.MemberSection)
        Me.MemberSection2TableAdapter.Fill(Me.DatabaseDataSet.MemberSection2)
        CheckBox.Checked = False
        ListBox.Show()
        ListBox1.Hide()

        ' The main form stays disabled until Form_Section_FormClosing enables it again.
        Form_Main.Enabled = False
    End Sub
    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Dim strSection As String
        ' The same checkbox that swaps the visible list decides which list's value is looked up.
        If CheckBox.Checked = True Then
            strSection = ListBox1.SelectedValue
            Form_Main.TextBox_Section.Text = ListBox1.SelectedValue
        Else
            strSection = ListBox.SelectedValue
            Form_Main.TextBox_Section.Text = ListBox.SelectedValue
        End If

        ' The column order here fixes the Item indices below: item 0 is H into BEAM2, item 5 is
        ' SOLSAREN_NR into BOLT2, through item 16 into WELD4. Reordering columns means renumbering
        ' every assignment.
        Dim strSQL As String = "Select H, t1, t2, B, r, SOLSAREN_NR, SOLSAREN_NC, SOLSAREN_DB, SOLSAREN_NCLEAT, SOLSAREN_TC, SOLSAREN_A, SOLSAREN_B, SOLSAREN_C, SOLSAREN_V, SOLSAREN_MZ, SOLSAREN_NWELD, SOLSAREN_WELDSIZE From MemberSection where Col_Name=?"
        Dim strAccessConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\database.mdb"
        Dim myDataAdapter As OleDbDataAdapter = New OleDbDataAdapter(strSQL, strAccessConnection)
        ' OleDb binds "?" by position, so the parameter name is not matched. A list with nothing
        ' selected sends an empty string instead of Nothing.
        myDataAdapter.SelectCommand.Parameters.AddWithValue("Col_Name", If(strSection, String.Empty))
        Dim myDataSet As DataSet = New DataSet
        myDataAdapter.Fill(myDataSet)

        Form_Main.TextBox_BEAM1.Text = "SM400"

        Form_Main.TextBox_BEAM2.Text = myDataSet.Tables(0).Rows(0).Item(0)
        Form_Main.TextBox_BEAM3.Text = myDataSet.Tables(0).Rows(0).Item(1)
        Form_Main.TextBox_BEAM4.Text = myDataSet.Tables(0).Rows(0).Item(2)
        Form_Main.TextBox_BEAM5.Text = myDataSet.Tables(0).Rows(0).Item(3)
        Form_Main.TextBox_BEAM6.Text = myDataSet.Tables(0).Rows(0).Item(4)

        Form_Main.TextBox_BOLT1.Text = "A325-X"
        Form_Main.TextBox_BOLT2.Text = myDataSet.Tables(0).Rows(0).Item(5)
        Form_Main.TextBox_BOLT3.Text = myDataSet.Tables(0).Rows(0).Item(6)
        Form_Main.TextBox_BOLT4.Text = myDataSet.Tables(0).Rows(0).Item(7)

        Form_Main.TextBox_CLEAT1.Text = "SM400"
        Form_Main.TextBox_CLEAT2.Text = myDataSet.Tables(0).Rows(0).Item(8)
        Form_Main.TextBox_CLEAT3.Text = myDataSet.Tables(0).Rows(0).Item(9)

        Form_Main.TextBox_DIST1.Text = myDataSet.Tables(0).Rows(0).Item(10)
        Form_Main.TextBox_DIST2.Text = myDataSet.Tables(0).Rows(0).Item(11)
        Form_Main.TextBox_DIST3.Text = myDataSet.Tables(0).Rows(0).Item(12)

        Form_Main.TextBox_FORC2.Text = myDataSet.Tables(0).Rows(0).Item(13)
        Form_Main.TextBox_FORC3.Text = myDataSet.Tables(0).Rows(0).Item(14)

        ' Weld: number of weld sides and weld size.
        Form_Main.TextBox_WELD3.Text = myDataSet.Tables(0).Rows(0).Item(15)
        Form_Main.TextBox_WELD4.Text = myDataSet.Tables(0).Rows(0).Item(16)

        ' Close raises FormClosing, which enables the main form and redraws it with the values
        ' just copied.
        Me.Close()
    End Sub

    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Form_Section_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form_Main.Enabled = True

        ' Panel_Draw rereads the text boxes, so the new section shows at once.
        If Form_Main.CanDraw Then
            Using g As System.Drawing.Graphics = Form_Main.Panel_Drawing.CreateGraphics
                Form_Main.Panel_Draw(g, 10, 10)
            End Using
        End If

    End Sub

    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox.CheckedChanged
        If CheckBox.Checked Then
            ListBox1.Show()
            ListBox.Hide()
        Else
            ListBox.Show()
            ListBox1.Hide()
        End If
    End Sub
End Class
