''' <summary>
''' Look-up of articles or chapters: the tracuu dialog over the query in _xpara, read from
''' chung.mdb. Its columns are named ma and noidung.
''' </summary>
Public Class tradl
    Inherits tracuu
    Protected Overrides Function Truyvan() As String
        Return _xpara
    End Function
End Class
