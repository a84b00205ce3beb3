' Tests start behind the licence check, as Startup does after it: a fresh data layer for each test.
' The data layer is one global, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestData

    Friend Sub UseFreshStore()
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(New InMemoryDataStore(AutoCreateOption.DatabaseAndSchema))
        XpoDefault.Session = Nothing
    End Sub

End Module
