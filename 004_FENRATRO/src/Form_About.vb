Option Explicit On

Public NotInheritable Class Form_About

    Private Sub Form_About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main window stays disabled while this box is open; FormClosing is the only place
        ' that enables it again.
        Form_Main.Enabled = False
        'Give my application information
        'Information provided in My.ApplicationInfo
        Dim releaseDate As New Date(2010, 9, 30)
        Dim mytitle As String

        ' An empty title falls back to the assembly name.
        If My.Application.Info.Title <> "" Then
            mytitle = My.Application.Info.Title
        Else
            'If the application title is missing, use the application name, without the extension
            mytitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        'Format the title of this form to display the application title
        Me.Text = String.Format("About {0}", mytitle)

        'Populate the product name from the application
        Me.LabelProductName.Text = My.Application.Info.ProductName

        'Populate the application version from the application
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)

        'Populate app's copyright info
        Me.LabelCopyright.Text = My.Application.Info.Copyright

        'Populate app's company from the application
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName

        'Set Value into Label
        Label.Text = ""

    End Sub

    ''' <summary>
    ''' Esc also closes the box, because this button is the form's CancelButton.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This runs on every close path, so the main window is always enabled again and its drawing
    ''' panel repainted.
    ''' </summary>
    Private Sub Form_About_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Form_Main.Enabled = True

        If Form_Main.CanDraw() = True Then
            Using g As System.Drawing.Graphics = Form_Main.Panel_Drawing.CreateGraphics
                Form_Main.Panel_Draw(g, 10, 10)
            End Using
        End If
    End Sub

End Class
