Imports System.Diagnostics

''' <summary>
''' What clsCDBurn and clsDVDBurn share: the image, the drive and the run of the burn tool.
''' </summary>
Public MustInherit Class clsBurn
    Protected isoFile As String
    Protected drive As String

    Public Property EraseBeforeBurn As Boolean

    Public Sub New(ByVal isoFile As String, ByVal drive As String)
        Me.isoFile = isoFile
        ' The tools take the drive without its trailing backslash ("D:\" becomes "D:").
        Me.drive = drive.TrimEnd("\"c)
    End Sub

    ''' <summary>
    ''' Runs the tool found on PATH, waits for it and returns what it wrote. A tool that can't be
    ''' started throws.
    ''' </summary>
    Protected Function RunTool(ByVal tool As String, ByVal args As String) As String
        Dim psi As New ProcessStartInfo(tool, args)
        psi.UseShellExecute = False
        psi.CreateNoWindow = True
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        Using p As Process = Process.Start(psi)
            Dim errors = p.StandardError.ReadToEndAsync()
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output + errors.Result
        End Using
    End Function
End Class
