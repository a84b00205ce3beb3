''' <summary>
''' Builds DevExpress XPO data stores and data layers from one connection string read through
''' ResourceStringResolver, passing on the caller's schema auto-create option. ConfigureDataLayer
''' sets the process-wide XPO default; the other methods only return new objects.
''' </summary>
Public NotInheritable Class XpoSetup
    Public Shared Sub ConfigureDataLayer(ByVal autoCreateOption As DevExpress.Xpo.DB.AutoCreateOption)
        DevExpress.Xpo.XpoDefault.DataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(ResourceStringResolver.GetString(358970189), autoCreateOption)
        ' Clearing the default session stops later code reusing one made before this data layer
        ' was set.
        DevExpress.Xpo.XpoDefault.Session = Nothing
    End Sub

    Public Shared Function GetConnectionProvider(ByVal autoCreateOption As DevExpress.Xpo.DB.AutoCreateOption) As DevExpress.Xpo.DB.IDataStore
        Return DevExpress.Xpo.XpoDefault.GetConnectionProvider(ResourceStringResolver.GetString(358970189), autoCreateOption)
    End Function

    Public Shared Function GetConnectionProviderWithDisposables(ByVal autoCreateOption As DevExpress.Xpo.DB.AutoCreateOption, ByRef objectsToDisposeOnDisconnect() As IDisposable) As DevExpress.Xpo.DB.IDataStore
        ' XPO fills objectsToDisposeOnDisconnect with objects the caller must dispose after
        ' disconnecting.
        Return DevExpress.Xpo.XpoDefault.GetConnectionProvider(ResourceStringResolver.GetString(358970189), autoCreateOption, objectsToDisposeOnDisconnect)
    End Function

    Public Shared Function CreateDataLayer(ByVal autoCreateOption As DevExpress.Xpo.DB.AutoCreateOption) As DevExpress.Xpo.IDataLayer
        ' Leaves XpoDefault untouched, unlike ConfigureDataLayer.
        Return DevExpress.Xpo.XpoDefault.GetDataLayer(ResourceStringResolver.GetString(358970189), autoCreateOption)
    End Function
End Class
