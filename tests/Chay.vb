Imports System.Reflection

''' <summary>
''' Runs each method marked Test, in the order written, under Mono and Xvfb, on copies of the
''' built data folder tkt19/. Takes no argument: the start would read it as the data folder.
''' </summary>
Module Chay
    <AttributeUsage(AttributeTargets.Method)>
    Class TestAttribute
        Inherits Attribute
    End Class

    Dim goc As String
    ' The texts of the message boxes that the program showed, each closed as it appears.
    Public Thongbao As New List(Of String)

    Sub Main()
        goc = IO.Path.GetFullPath(AppDomain.CurrentDomain.BaseDirectory & "../../../../tkt19")
        Dim dong As New Timer With {.Interval = 30}
        AddHandler dong.Tick, Sub()
                                  For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                      Thongbao.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f).ToString)
                                      f.Close()
                                  Next
                              End Sub
        dong.Start()
        Dim loi As Integer = 0
        Dim tests = Assembly.GetExecutingAssembly().GetTypes().SelectMany(Function(t) t.GetMethods()).
            Where(Function(m) m.GetCustomAttributes(GetType(TestAttribute), False).Any()).OrderBy(Function(m) m.MetadataToken)
        For Each m In tests
            Thongbao.Clear()
            Try
                m.Invoke(Nothing, Nothing)
                Console.WriteLine("PASS " & m.DeclaringType.Name & "." & m.Name)
            Catch ex As TargetInvocationException
                loi += 1
                Console.WriteLine("FAIL " & m.DeclaringType.Name & "." & m.Name & ": " & ex.InnerException.ToString)
            End Try
            For Each f In Application.OpenForms.Cast(Of Form).ToList()
                f.Dispose()
            Next
        Next
        Console.WriteLine(tests.Count() - loi & " passed, " & loi & " failed")
        Environment.Exit(loi)
    End Sub

    ''' <summary>
    ''' A fresh copy of the built data folder, and the main form opened on it as the start does,
    ''' with the month, year and level chosen.
    ''' </summary>
    Function Batdau(thang As String, nam As String, cap As Integer) As chinh
        Dim thumuc = IO.Path.Combine(IO.Path.GetTempPath(), "b10test" & Guid.NewGuid().ToString("N")) & "/"
        For Each tep In IO.Directory.GetFiles(goc, "*", IO.SearchOption.AllDirectories)
            Dim dich = thumuc & tep.Substring(goc.Length).TrimStart("/"c)
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(dich))
            IO.File.Copy(tep, dich)
        Next
        _thumuc = thumuc
        Dim f As New chinh
        f.Show()
        f.Tthang.Text = thang
        f.Tnam.Text = nam
        f.Ccap.SelectedIndex = cap
        Return f
    End Function

    ''' <summary>
    ''' Runs start, which opens a dialog of type T, runs act on the dialog once it shows,
    ''' then closes it.
    ''' </summary>
    Sub Modal(Of T As Form)(start As Action, act As Action(Of T))
        Dim loi As Exception = Nothing
        Dim truoc = Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToList()
        Dim cho As New Timer With {.Interval = 50}
        AddHandler cho.Tick, Sub()
                                 Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible And Not truoc.Contains(x))
                                 If f Is Nothing Then Return
                                 cho.Stop()
                                 Try
                                     act(f)
                                 Catch ex As Exception
                                     loi = ex
                                 End Try
                                 f.Close()
                             End Sub
        cho.Start()
        start()
        cho.Dispose()
        If loi IsNot Nothing Then Throw New Exception("in " & GetType(T).Name, loi)
    End Sub

    ' The viewer's DataSet1, its rows as cot2=C3 in the order of cot2, and a parameter's value.
    Function Bang(v As Microsoft.Reporting.WinForms.ReportViewer) As DataTable
        Return v.LocalReport.DataSources("DataSet1").Value
    End Function

    Function Dong(v As Microsoft.Reporting.WinForms.ReportViewer) As String
        Return String.Join(" ", Bang(v).Rows.Cast(Of DataRow).OrderBy(Function(r) r("cot2").ToString).Select(Function(r) r("cot2") & "=" & r("C3")))
    End Function

    Function Thamso(v As Microsoft.Reporting.WinForms.ReportViewer, ten As String) As String
        Return v.LocalReport.Parameters.Single(Function(p) p.Name = ten).Values(0)
    End Function

    Sub Equal(Of V)(expected As V, actual As V, Optional what As String = "")
        If Not Object.Equals(expected, actual) Then Throw New Exception(what & " expected <" & expected.ToString & "> but was <" & If(actual Is Nothing, "Nothing", actual.ToString) & ">")
    End Sub

    ' Reads from, or writes to, the SQLite file that a connection string (_fdata, _fchung) names.
    Function Doc(duongdan As String, sql As String) As DataTable
        Dim dt As New DataTable
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & duongdan.Substring(duongdan.IndexOf("Data Source=") + 12).Replace("\", "/"))
            cn.Open()
            dt.Load(New Mono.Data.Sqlite.SqliteCommand(sql, cn).ExecuteReader())
        End Using
        Return dt
    End Function
End Module
