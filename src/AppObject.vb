' Exposes the running assembly's name and the fields of its file version resource as read-only
' properties. Title comes from the assembly name. Every other property reloads FileVersionInfo
' from the assembly's file location on each access. Nothing is cached, so each read repeats the
' file lookup.
Imports System.Reflection

Public Class AppObject

    Public ReadOnly Property Title() As String
        Get
            Return System.Reflection.Assembly.GetExecutingAssembly.GetName.Name()
        End Get
    End Property
    Public ReadOnly Property MajorVersion() As Integer
        Get
            Return FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).ProductMajorPart
        End Get
    End Property

    Public ReadOnly Property MinorVersion() As Integer
        Get
            Return FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).ProductMinorPart
        End Get
    End Property

    Public ReadOnly Property Revision() As Integer
        Get
            Return FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).ProductBuildPart
        End Get
    End Property

    Public ReadOnly Property LegalCopyright() As String
        Get
            Return FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).LegalCopyright
        End Get
    End Property

    Public ReadOnly Property LegalTrademarks() As String
        Get
            Return FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).LegalTrademarks
        End Get
    End Property
    Public ReadOnly Property CompanyName() As String
        Get
            Return FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).CompanyName
        End Get
    End Property

    Public ReadOnly Property Comments() As String
        Get
            Return FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).Comments
        End Get
    End Property

End Class
