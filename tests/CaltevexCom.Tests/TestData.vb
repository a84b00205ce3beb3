' Tests start behind the licence check, as Startup does after it: a fresh data layer for each test.
Friend Module TestData

    Friend Sub UseFreshStore()
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(New InMemoryDataStore(AutoCreateOption.DatabaseAndSchema))
        XpoDefault.Session = Nothing
    End Sub

End Module
