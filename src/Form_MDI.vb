''' <summary>
''' On load, points Torveno_INI at a fixed file, loads its settings, sets the shared empty defaults,
''' then shows Form_Main as a child of this MDI container.
''' </summary>
Public Class Form_MDI


    Private Sub Form_MDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'In IniProgカスタム
        Torveno_INI.FileName = "C:\LanvaVan_Data\Torveno_Data\Torveno.ini"
        Call My.Application.ChangeUICulture("")

        Call LoadIniFile()

        EMPTYSTR = ""
        EmptyDate = CDate("1990/1/1")


        Dim f As New Form_Main

        Me.IsMdiContainer = True
        f.MdiParent = Me
        f.Show()
    End Sub
End Class
