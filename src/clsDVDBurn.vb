''' <summary>
''' Burns an ISO image to a DVD with the dvdburn tool.
''' </summary>
Public Class clsDVDBurn
    Inherits clsBurn

    Public Sub New(ByVal isoFile As String, ByVal drive As String)
        MyBase.New(isoFile, drive)
    End Sub

    Public Function Burn() As String
        ' dvdburn <drive> "<image>" [/erase]
        Dim args As String = drive + " """ + isoFile + """"
        If EraseBeforeBurn Then args += " /erase"
        Return RunTool("dvdburn", args)
    End Function
End Class
