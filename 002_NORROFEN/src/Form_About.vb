Public NotInheritable Class Form_About

    ''' <summary>
    ''' The main form stays disabled until this dialog closes, and FormClosing re-enables it.
    ''' </summary>
    Private Sub Form_About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Form_Main.Enabled = False

        Dim ApplicationTitle As String

        Dim StartDate As New Date(2010, 9, 30)

        ' An empty assembly title falls back to the assembly file name without its extension.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension( _
            My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", ApplicationTitle)

        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", _
        My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.Label.Text = ""
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs for every close path, including OK, Escape and the close box. The redraw restores the
    ''' drawing panel, which is drawn directly and may have been covered.
    ''' </summary>
    Private Sub Form_About_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Form_Main.Enabled = True
        If Form_Main.CanDraw Then
            Using g As System.Drawing.Graphics = Form_Main.Panel_Drawing.CreateGraphics
                Form_Main.Panel_Draw(g, 10, 10)
            End Using
        End If
    End Sub

End Class
