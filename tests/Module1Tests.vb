''' <summary>
''' Checks three shared helpers: looking up a name by code under a filter, loading rules into _mqt
''' and _slqt, and month-end dates.
''' </summary>
Module Module1Tests
    <Test>
    Sub HtracuuGivesTheNameOfACodeOrNothing()
        Batdau("3", "2021", 0)
        Equal("Tội giết người", htracuu("123", _fchung, "dl", "1=1"))
        ' A filter that excludes the row gives "", and so does a Nothing code.
        Equal("", htracuu("123", _fchung, "dl", "ch='XVI'"))
        Equal("", htracuu(Nothing, _fchung, "dl", "1=1"))
    End Sub

    <Test>
    Sub DsquitacLoadsTheRulesAfresh()
        Batdau("3", "2021", 0)
        Doc(_fchung, "create table quitac (quitac text, diengiai text); insert into quitac values ('C3>=C4', 'a'), ('C5>=C6', 'b')")
        Dsquitac(_fchung, "quitac")
        ' A second load still leaves two rules, so each call replaces the list instead of adding
        ' to it.
        Dsquitac(_fchung, "quitac")
        Equal(2, _slqt)
        Equal("C3>=C4|C5>=C6", _mqt(0) & "|" & _mqt(1))
    End Sub

    <Test>
    Sub LastDayOfMonthTakesLeapYears()
        ' 2024 is a leap year, so February ends on the 29th.
        Equal(#2/29/2024#, LastDayOfMonth(#2/10/2024#))
        Equal(#12/31/2021#, LastDayOfMonth(#12/1/2021#))
    End Sub
End Module
