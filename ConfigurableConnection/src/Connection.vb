Imports System.Xml.Linq

''' <summary>
''' Every member is Shared and all of them read or write one XML settings file under dir. That file
''' holds four named connection entries, and each entry has DataSource, InitialCatalog, UserID and
''' Password children. The Get methods turn one entry into a connection string, and the Save methods
''' overwrite that entry's four values.
''' </summary>
Public NotInheritable Class Connection
    ''' <summary>
    ''' Folder that holds Settings.XAML. Every method except ResetConnection builds the file path by
    ''' appending "\Settings.XAML" to this value, so changing it moves where those methods read and
    ''' write.
    ''' </summary>
    Private Shared dir As String = "C:\ProgramData\Renriren\Portables-Pro"

    ''' <summary>
    ''' The runtime runs this once, before the first use of any Shared member. So the file is there
    ''' before any Get or Save method calls XDocument.Load, and none of them need to check for it.
    ''' </summary>
    Shared Sub New()
        CreateConnectionFile()
    End Sub

    ''' <summary>
    ''' Writes the default document only when no file exists yet. An existing file is left as it is,
    ''' even if its contents differ from these defaults. Directory.CreateDirectory does nothing if
    ''' the folder already exists, so the step is harmless when only the file is missing.
    ''' </summary>
    Public Shared Sub CreateConnectionFile()
        If Not System.IO.File.Exists(dir + "\Settings.XAML") Then
            System.IO.Directory.CreateDirectory(dir)
            Dim xDec As New XDeclaration("1.0", "UTF-8", "yes")
            ' The element names built here are the same names the Get and Save methods walk
            ' (Settings root, then Connections, ConnectionStrings and one child per connection).
            ' If one is renamed here, it must also be renamed in the matching Get and Save pair,
            ' or that pair will no longer find its entry.
            Dim xDoc As New XDocument(xDec,
                        New XElement("Settings",
                            New XElement("Connections",
                                    New XElement("ConnectionStrings",
                                                New XElement("CommonServiceRepair",
                                                            New XElement("DataSource", "dbserver.example\Production"),
                                                            New XElement("InitialCatalog", "CommonServiceRepair"),
                                                            New XElement("UserID", "temp"),
                                                            New XElement("Password", "")
                                                            ),
                                                New XElement("XGardIQ",
                                                            New XElement("DataSource", "dbserver.example\Production"),
                                                            New XElement("InitialCatalog", "XGardIQ"),
                                                            New XElement("UserID", "temp"),
                                                            New XElement("Password", "")
                                                            ),
                                                New XElement("HarmonyData",
                                                            New XElement("DataSource", "dbserver.example\Production"),
                                                            New XElement("InitialCatalog", "HarmonyData"),
                                                            New XElement("UserID", "temp"),
                                                            New XElement("Password", "")
                                                            ),
                                                New XElement("EFACS",
                                                            New XElement("DataSource", "dbserver.example\Production"),
                                                            New XElement("InitialCatalog", "EFACS_spoof LIVE"),
                                                            New XElement("UserID", "temp"),
                                                            New XElement("Password", "")
                                                            )
                                                    )
                                        )
                                )
                            )

            ' Saving the XDocument writes the XDeclaration given above at the top of the file.
            xDoc.Save(dir + "\Settings.XAML")
        End If
    End Sub

    ''' <summary>
    ''' Throws away any saved values and writes the same default tree that CreateConnectionFile
    ''' builds, whether or not a file existed. File.Delete does not throw when the file is absent,
    ''' but it does need the folder to exist, and the shared constructor has already created it.
    ''' </summary>
    Public Shared Sub ResetConnection()
        IO.File.Delete("C:\ProgramData\Renriren\Portables-Pro\Settings.XAML")

        Dim xDec As New XDeclaration("1.0", "UTF-8", "yes")
        Dim xDoc As New XDocument(xDec,
                    New XElement("Settings",
                        New XElement("Connections",
                                New XElement("ConnectionStrings",
                                            New XElement("CommonServiceRepair",
                                                        New XElement("DataSource", "dbserver.example\Production"),
                                                        New XElement("InitialCatalog", "CommonServiceRepair"),
                                                        New XElement("UserID", "temp"),
                                                        New XElement("Password", "")
                                                        ),
                                            New XElement("XGardIQ",
                                                        New XElement("DataSource", "dbserver.example\Production"),
                                                        New XElement("InitialCatalog", "XGardIQ"),
                                                        New XElement("UserID", "temp"),
                                                        New XElement("Password", "")
                                                        ),
                                            New XElement("HarmonyData",
                                                        New XElement("DataSource", "dbserver.example\Production"),
                                                        New XElement("InitialCatalog", "HarmonyData"),
                                                        New XElement("UserID", "temp"),
                                                        New XElement("Password", "")
                                                        ),
                                            New XElement("EFACS",
                                                        New XElement("DataSource", "dbserver.example\Production"),
                                                        New XElement("InitialCatalog", "EFACS_spoof LIVE"),
                                                        New XElement("UserID", "temp"),
                                                        New XElement("Password", "")
                                                        )
                                                )
                                    )
                            )
                        )

        ' Any later change to the defaults must be made both here and in CreateConnectionFile,
        ' because the two trees are built separately.
        xDoc.Save(dir + "\Settings.XAML")
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside the single-quoted fields of the
    ''' connection string. For example, O'Brien becomes O''Brien, and the result reads
    ''' Password='O''Brien'. A Nothing value becomes an empty string instead of causing an
    ''' exception.
    ''' </summary>
    Private Shared Function QuoteValue(value As String) As String
        Return If(value, String.Empty).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Reloads the file on every call, so it picks up values written by the Save methods without
    ''' any caching. If an element is missing, the VB Value axis property returns Nothing, and
    ''' QuoteValue then turns that into an empty field.
    ''' </summary>
    Public Shared Function GetCommonString() As String
        Dim tSettings = XDocument.Load(dir + "\Settings.XAML").Root.<Connections>.<ConnectionStrings>.<CommonServiceRepair>

        Return String.Format("Data Source='{0}';Initial Catalog='{1}';User ID='{2}';Password='{3}';",
                          QuoteValue(tSettings.<DataSource>.Value), QuoteValue(tSettings.<InitialCatalog>.Value), QuoteValue(tSettings.<UserID>.Value), QuoteValue(tSettings.<Password>.Value))
    End Function

    ''' <summary>
    ''' Same steps as GetCommonString, but reads the XGardIQ entry.
    ''' </summary>
    Public Shared Function GetXgardString() As String
        Dim tSettings = XDocument.Load(dir + "\Settings.XAML").Root.<Connections>.<ConnectionStrings>.<XGardIQ>

        Return String.Format("Data Source='{0}';Initial Catalog='{1}';User ID='{2}';Password='{3}';",
                          QuoteValue(tSettings.<DataSource>.Value), QuoteValue(tSettings.<InitialCatalog>.Value), QuoteValue(tSettings.<UserID>.Value), QuoteValue(tSettings.<Password>.Value))
    End Function

    ''' <summary>
    ''' Same steps as GetCommonString, but reads the HarmonyData entry.
    ''' </summary>
    Public Shared Function GetHarmonyString() As String
        Dim tSettings = XDocument.Load(dir + "\Settings.XAML").Root.<Connections>.<ConnectionStrings>.<HarmonyData>

        Return String.Format("Data Source='{0}';Initial Catalog='{1}';User ID='{2}';Password='{3}';",
                          QuoteValue(tSettings.<DataSource>.Value), QuoteValue(tSettings.<InitialCatalog>.Value), QuoteValue(tSettings.<UserID>.Value), QuoteValue(tSettings.<Password>.Value))
    End Function

    ''' <summary>
    ''' Same steps as GetCommonString, but reads the EFACS entry.
    ''' </summary>
    Public Shared Function GetEFACSString() As String
        Dim tSettings = XDocument.Load(dir + "\Settings.XAML").Root.<Connections>.<ConnectionStrings>.<EFACS>

        Return String.Format("Data Source='{0}';Initial Catalog='{1}';User ID='{2}';Password='{3}';",
                          QuoteValue(tSettings.<DataSource>.Value), QuoteValue(tSettings.<InitialCatalog>.Value), QuoteValue(tSettings.<UserID>.Value), QuoteValue(tSettings.<Password>.Value))
    End Function

    ''' <summary>
    ''' Loads the whole file, replaces the four values of the CommonServiceRepair entry and writes
    ''' the file back, so the other entries keep whatever they held. Values are stored raw; quote
    ''' escaping only happens later, when a Get method reads them.
    ''' </summary>
    Public Shared Sub SaveCommonString(Server As String, Database As String, User As String, Pass As String)
        Dim tXMLDoc As XElement = XDocument.Load(dir + "\Settings.XAML").Root
        tXMLDoc.<Connections>.<ConnectionStrings>.<CommonServiceRepair>.<DataSource>.Value = Server
        tXMLDoc.<Connections>.<ConnectionStrings>.<CommonServiceRepair>.<InitialCatalog>.Value = Database
        tXMLDoc.<Connections>.<ConnectionStrings>.<CommonServiceRepair>.<UserID>.Value = User
        tXMLDoc.<Connections>.<ConnectionStrings>.<CommonServiceRepair>.<Password>.Value = Pass
        ' Saves the root element rather than the XDocument, so the original declaration object is
        ' not the one written.
        tXMLDoc.Save(dir + "\Settings.XAML")
    End Sub
    ''' <summary>
    ''' Same load, edit and save steps as SaveCommonString, applied to the XGardIQ entry.
    ''' </summary>
    Public Shared Sub SaveXGardString(Server As String, Database As String, User As String, Pass As String)
        Dim tXMLDoc As XElement = XDocument.Load(dir + "\Settings.XAML").Root
        tXMLDoc.<Connections>.<ConnectionStrings>.<XGardIQ>.<DataSource>.Value = Server
        tXMLDoc.<Connections>.<ConnectionStrings>.<XGardIQ>.<InitialCatalog>.Value = Database
        tXMLDoc.<Connections>.<ConnectionStrings>.<XGardIQ>.<UserID>.Value = User
        tXMLDoc.<Connections>.<ConnectionStrings>.<XGardIQ>.<Password>.Value = Pass
        tXMLDoc.Save(dir + "\Settings.XAML")
    End Sub

    ''' <summary>
    ''' Same load, edit and save steps as SaveCommonString, applied to the HarmonyData entry.
    ''' </summary>
    Public Shared Sub SaveHarmonyString(Server As String, Database As String, User As String, Pass As String)
        Dim tXMLDoc As XElement = XDocument.Load(dir + "\Settings.XAML").Root
        tXMLDoc.<Connections>.<ConnectionStrings>.<HarmonyData>.<DataSource>.Value = Server
        tXMLDoc.<Connections>.<ConnectionStrings>.<HarmonyData>.<InitialCatalog>.Value = Database
        tXMLDoc.<Connections>.<ConnectionStrings>.<HarmonyData>.<UserID>.Value = User
        tXMLDoc.<Connections>.<ConnectionStrings>.<HarmonyData>.<Password>.Value = Pass
        tXMLDoc.Save(dir + "\Settings.XAML")
    End Sub

    ''' <summary>
    ''' Same load, edit and save steps as SaveCommonString, applied to the EFACS entry.
    ''' </summary>
    Public Shared Sub SaveEFACSString(Server As String, Database As String, User As String, Pass As String)
        Dim tXMLDoc As XElement = XDocument.Load(dir + "\Settings.XAML").Root
        tXMLDoc.<Connections>.<ConnectionStrings>.<EFACS>.<DataSource>.Value = Server
        tXMLDoc.<Connections>.<ConnectionStrings>.<EFACS>.<InitialCatalog>.Value = Database
        tXMLDoc.<Connections>.<ConnectionStrings>.<EFACS>.<UserID>.Value = User
        tXMLDoc.<Connections>.<ConnectionStrings>.<EFACS>.<Password>.Value = Pass
        tXMLDoc.Save(dir + "\Settings.XAML")
    End Sub
End Class
