' Stand-in for the host program, which can't be had: it does the host's part and no more. It prepares
' the archive, signs the user in, hands DocumentLibrary the document modules and opens its screens.
Imports DataPLAN_SDK.Rules

Public Module Program

    Public Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
        Start(If(args.Length > 0, args(0), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "archive")))
        Application.Run(New MainWindow())
    End Sub

    ''' <summary>
    ''' Points the archive at folder and makes each missing archive file from its script (the install
    ''' step), signs the user in with every permission and hands in the document modules.
    ''' </summary>
    Public Sub Start(ByVal folder As String)
        Setting.SettingArchive.ServerPath = folder
        Setting.SettingArchive.SettingCommonFolder = "Common"
        Dim common As String = IO.Path.Combine(folder, "Common")
        IO.Directory.CreateDirectory(common)
        Dim scripts As String = AppDomain.CurrentDomain.BaseDirectory
        For Each script As String In {IO.Path.Combine("Data", "DocumentLibrary.sql"), "People.sql", "Invoice.sql", "Transport.sql"}
            Dim file As String = IO.Path.Combine(common, IO.Path.GetFileNameWithoutExtension(script) & ".mdb")
            If Not IO.File.Exists(file) Then
                IO.File.Create(file).Close()
                DataAccess.InTransaction("Data Source=" & file, Function(c) c.NewCommand(IO.File.ReadAllText(IO.Path.Combine(scripts, script))).ExecuteNonQuery())
            End If
        Next
        Security.Common.SignIn()
        DocumentLibrary.Rules.Setup.Common.SubLibrary = New Library(IO.Path.GetDirectoryName(GetType(Documents.Invoice).Assembly.Location), GetType(DocumentLibrary.Common.IDocument))
    End Sub

End Module

''' <summary>The host's main window: DocumentLibrary's description, the archive version and its two screens.</summary>
Public Class MainWindow
    Inherits DataPLAN_SDK.Forms.frmBase

    Public Sub New()
        Dim description As String = GetType(DocumentLibrary.Forms.frmRiepilog).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyDescriptionAttribute), False).Cast(Of Reflection.AssemblyDescriptionAttribute)().First().Description
        Text = description & " - archivio " & DocumentLibrary.Rules.Setting.DB.Version.ToString()
        Size = New Size(420, 120)
        Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        Dim summary As New Button With {.Text = "Riepilogo", .AutoSize = True}
        AddHandler summary.Click, Sub() Call New DocumentLibrary.Forms.frmRiepilog().Show()
        Dim options As New Button With {.Text = "Opzioni", .AutoSize = True}
        AddHandler options.Click, Sub()
                                      Dim window As New Form With {.Text = "Opzioni", .Size = New Size(500, 350)}
                                      Dim tabs As New TabControl With {.Dock = DockStyle.Fill}
                                      tabs.TabPages.Add(New DocumentLibrary.Controls.TabPageOptions())
                                      window.Controls.Add(tabs)
                                      window.ShowDialog(Me)
                                  End Sub
        panel.Controls.AddRange({summary, options})
        Controls.Add(panel)
    End Sub
End Class
