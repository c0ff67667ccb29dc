''' <summary>
''' An About box that disables the main form while it is open and fills its title and labels from
''' the application's assembly information. Closing it, by the OK button or by any other route, runs
''' the closing handler. That handler re-enables the main form and repaints its drawing panel.
''' </summary>
Public NotInheritable Class Form_About

    Private Sub Form_About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form_Main.Enabled = False
        ' Set the title of the form. 
        Dim applicationTitle As String
        Dim aDate As New DateTime(2010, 9, 30)
        ' When the assembly has no Title, the assembly name without its extension is used instead,
        ' so a Title of "" and an assembly name of "Calc" give the caption "About Calc".
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.Label.Text = ""
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub Form_About_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This undoes the disabling done in the load handler. Without it the main form would stay
        ' unusable after the box closes.
        Form_Main.Enabled = True
        If Form_Main.CanDraw Then
            ' The panel is drawn once through a temporary Graphics object, which the Using block
            ' disposes.
            Using g As System.Drawing.Graphics = Form_Main.Panel_Drawing.CreateGraphics
                Form_Main.Panel_Draw(g, 10, 10)
            End Using
        End If
    End Sub
End Class
