''' <summary>
''' The old version's database (Tampon2\EskiVT.MDB, where Form45 copies it): the same tables as smsdataDataSet
''' without the two attendance tables, read through the same adapters on the other connection.
''' </summary>
Public Class EskiVTDataSet
    Inherits smsdataDataSet

    ''' <summary>
    ''' Calls the base constructor that takes a set name and a flag rather than the parameterless
    ''' one, so this set carries the name EskiVTDataSet; which tables the flag leaves out is decided
    ''' in smsdataDataSet.
    ''' </summary>
    Public Sub New()
        MyBase.New("EskiVTDataSet", False)
    End Sub
End Class

Namespace EskiVTDataSetTableAdapters

    ''' <summary>
    ''' Each adapter in this namespace overrides only BaglantiCumlesi; its queries, column mappings,
    ''' Fill and Insert are inherited unchanged from the smsdataDataSet adapter of the same name, so
    ''' a change to those base adapters reaches the old database too.
    ''' </summary>
    Public Class branslarTableAdapter
        Inherits smsdataDataSetTableAdapters.branslarTableAdapter
        ''' <summary>
        ''' The base adapter exposes its connection text through this overridable property, and this
        ''' override is the only place the old database is chosen.
        ''' </summary>
        Protected Overrides ReadOnly Property BaglantiCumlesi() As String
            Get
                ' Read from My.Settings each time the property is asked for and not cached in this
                ' class.
                Return My.Settings.EskiVTConnectionString
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same pattern as branslarTableAdapter: only the connection text differs from the base
    ''' adapter.
    ''' </summary>
    Public Class diger_kisilerTableAdapter
        Inherits smsdataDataSetTableAdapters.diger_kisilerTableAdapter
        Protected Overrides ReadOnly Property BaglantiCumlesi() As String
            Get
                Return My.Settings.EskiVTConnectionString
            End Get
        End Property
    End Class

    Public Class gonderen_adlariTableAdapter
        Inherits smsdataDataSetTableAdapters.gonderen_adlariTableAdapter
        Protected Overrides ReadOnly Property BaglantiCumlesi() As String
            Get
                Return My.Settings.EskiVTConnectionString
            End Get
        End Property
    End Class

    Public Class gonderim_gecmisiTableAdapter
        Inherits smsdataDataSetTableAdapters.gonderim_gecmisiTableAdapter
        Protected Overrides ReadOnly Property BaglantiCumlesi() As String
            Get
                Return My.Settings.EskiVTConnectionString
            End Get
        End Property
    End Class

    Public Class gruplarTableAdapter
        Inherits smsdataDataSetTableAdapters.gruplarTableAdapter
        Protected Overrides ReadOnly Property BaglantiCumlesi() As String
            Get
                Return My.Settings.EskiVTConnectionString
            End Get
        End Property
    End Class

    Public Class kullanici_bilgileriTableAdapter
        Inherits smsdataDataSetTableAdapters.kullanici_bilgileriTableAdapter
        Protected Overrides ReadOnly Property BaglantiCumlesi() As String
            Get
                Return My.Settings.EskiVTConnectionString
            End Get
        End Property
    End Class

    Public Class kurumTableAdapter
        Inherits smsdataDataSetTableAdapters.kurumTableAdapter
        Protected Overrides ReadOnly Property BaglantiCumlesi() As String
            Get
                Return My.Settings.EskiVTConnectionString
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same pattern again; student rows of the old database come through the base adapter's own
    ''' queries.
    ''' </summary>
    Public Class OgrencilerTableAdapter
        Inherits smsdataDataSetTableAdapters.OgrencilerTableAdapter
        Protected Overrides ReadOnly Property BaglantiCumlesi() As String
            Get
                Return My.Settings.EskiVTConnectionString
            End Get
        End Property
    End Class

    Public Class ogretmenlerTableAdapter
        Inherits smsdataDataSetTableAdapters.ogretmenlerTableAdapter
        Protected Overrides ReadOnly Property BaglantiCumlesi() As String
            Get
                Return My.Settings.EskiVTConnectionString
            End Get
        End Property
    End Class

    Public Class sablonlarTableAdapter
        Inherits smsdataDataSetTableAdapters.sablonlarTableAdapter
        Protected Overrides ReadOnly Property BaglantiCumlesi() As String
            Get
                Return My.Settings.EskiVTConnectionString
            End Get
        End Property
    End Class

    Public Class SiniflarTableAdapter
        Inherits smsdataDataSetTableAdapters.SiniflarTableAdapter
        Protected Overrides ReadOnly Property BaglantiCumlesi() As String
            Get
                Return My.Settings.EskiVTConnectionString
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Adds nothing to the base manager and has no BaglantiCumlesi of its own, so it connects
    ''' through whatever adapters it is given.
    ''' </summary>
    Public Class TableAdapterManager
        Inherits smsdataDataSetTableAdapters.TableAdapterManager
    End Class
End Namespace
