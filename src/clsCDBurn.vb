''' <summary>
''' Burns an ISO image to a CD with the cdburn tool.
''' </summary>
Public Class clsCDBurn
    Inherits clsBurn

    Public Property UseSAO As Boolean

    Public Sub New(ByVal isoFile As String, ByVal drive As String)
        MyBase.New(isoFile, drive)
    End Sub

    Public Function Burn() As String
        ' cdburn <drive> [-erase] "<image>" [-sao]
        Dim args As String = drive
        If EraseBeforeBurn Then args += " -erase"
        args += " """ + isoFile + """"
        If UseSAO Then args += " -sao"
        Return RunTool("cdburn", args)
    End Function
End Class
