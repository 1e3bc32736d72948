' Help dialog whose OK button closes it and whose link creates a .pdf file in the user's temp
' folder, then asks the Windows shell to open it with the program associated with that extension.
' Shell failures arrive as Win32Exception and are split by native error code. Any other exception
' shows its own message.
Imports System.ComponentModel
Imports System.IO

Public Class frmHelp

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub botOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botOk.Click
        Me.Close()
    End Sub

    Private Sub lnkLopesetal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkLopesetal.Click
        '*** para abrir ou instalar o arquivo referente ao manual, ao clicar no link
        'localiza se o acrobat esta instalado no micro
        Dim strArquivo As String
        ' Random.Next excludes its upper bound, so names run from 11111.pdf to 22221.pdf.
        Dim nomeArqTemp As String = New System.Random().Next(11111, 22222).ToString & ".pdf"
        Try
            strArquivo = My.Computer.FileSystem.SpecialDirectories.Temp
            ' FileMode.Create overwrites an earlier file of the same name, and nothing is written
            ' before Close, so the file handed to the shell is empty.
            Dim arquivo As New FileStream(strArquivo & "\" & nomeArqTemp, FileMode.Create)
            arquivo.Close()
            Dim processo As New System.Diagnostics.Process()
            processo.StartInfo.CreateNoWindow = False
            processo.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            processo.StartInfo.WorkingDirectory = """" & strArquivo & """"
            processo.StartInfo.FileName = """" & strArquivo & "\" & nomeArqTemp & """"
            ' With UseShellExecute set to True, the shell chooses the program from the .pdf
            ' extension, and Start throws Win32Exception when it cannot open the file.
            processo.StartInfo.UseShellExecute = True
            processo.Start()

        Catch ex As Win32Exception
            ' Native error 1155 shows the no-reader warning; every other failure shows its message.
            If ex.NativeErrorCode = 1155 Then
                MessageBox.Show(My.Resources.RuntimeString.strPDFNaoINstalado, My.Resources.RuntimeString.strAviso, MessageBoxButtons.OK, MessageBoxIcon.Question)
            Else
                MessageBox.Show(ex.Message, My.Resources.RuntimeString.strAviso, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.RuntimeString.strAviso, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
