' Stands in for the outside Crystal Reports runtime (CrystalDecisions.CrystalReports.Engine).
' A plain stand-in with no .rpt files: a typed report class declares its layout in code by overriding
' DefineLayout (sections holding named text, field, box and line objects, plus its database tables);
' the program then looks the objects up by name, recolours them, and binds a DataTable per table.
' CrystalReportViewer renders what the report holds.
Imports System.ComponentModel

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>What a field object shows when it is not a data cell.</summary>
    Public Enum FieldKind
        DataField
        PrintDate
        PageNumber
    End Enum

    Public Class ReportDocument
        Inherits Component

        Private mDefinition As ReportDefinition
        Private mDatabase As Database
        Private current As Section

        ''' <summary>A typed report declares its sections, objects and tables here (stands in for its .rpt layout).</summary>
        Protected Overridable Sub DefineLayout()
        End Sub

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                EnsureLayout()
                Return mDefinition
            End Get
        End Property

        Public ReadOnly Property Database() As Database
            Get
                EnsureLayout()
                Return mDatabase
            End Get
        End Property

        ''' <summary>
        ''' The layout is built in code on first use of ReportDefinition or Database. The real
        ''' ReportDocument instead loads its layout from an .rpt file, through Load or an embedded
        ''' resource.
        ''' </summary>
        Private Sub EnsureLayout()
            If mDefinition IsNot Nothing Then Exit Sub
            mDefinition = New ReportDefinition
            mDatabase = New Database
            DefineLayout()
        End Sub

        ''' <summary>Starts a section; objects added next belong to it. The details section shows the table rows.</summary>
        Protected Sub AddSection(ByVal name As String, Optional ByVal isDetails As Boolean = False)
            current = New Section(name, isDetails)
            mDefinition.Sections.List.Add(current)
        End Sub

        Private Function Place(ByVal obj As ReportObject) As ReportObject
            If current Is Nothing Then AddSection("Section1")
            current.ReportObjects.List.Add(obj)
            mDefinition.ReportObjects.List.Add(obj)
            Return obj
        End Function

        Protected Sub AddText(ByVal name As String, Optional ByVal text As String = "", _
                              Optional ByVal fontSize As Single = 9, Optional ByVal bold As Boolean = False)
            Dim t As New TextObject(name)
            t.Text = text
            t.Font = New Font("Arial", fontSize, If(bold, FontStyle.Bold, FontStyle.Regular))
            Place(t)
        End Sub

        Protected Sub AddField(ByVal name As String, Optional ByVal kind As FieldKind = FieldKind.DataField)
            Place(New FieldObject(name, kind))
        End Sub

        Protected Sub AddBox(ByVal name As String)
            Place(New BoxObject(name))
        End Sub

        Protected Sub AddLine(ByVal ParamArray names() As String)
            For Each n As String In names
                Place(New LineObject(n))
            Next
        End Sub

        ''' <summary>Ends the current line of the section after the last object added.</summary>
        Protected Sub NewLine()
            Dim objs As List(Of ReportObject) = current.ReportObjects.List
            objs(objs.Count - 1).LineBreakAfter = True
        End Sub

        Protected Sub AddTable(ByVal ParamArray names() As String)
            For Each n As String In names
                mDatabase.Tables.List.Add(New Table(n))
            Next
        End Sub
    End Class

    ''' <summary>Base of the typed report classes the report designer generates.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Private mResourceName As String
        Private mFullResourceName As String
        Private mNewGenerator As Boolean

        ''' <summary>
        ''' The real ReportClass uses ResourceName to load its embedded .rpt layout. In this stub
        ''' ResourceName, FullResourceName and NewGenerator only hold their values, and the layout
        ''' comes from DefineLayout instead.
        ''' </summary>
        Public Overridable Property ResourceName() As String
            Get
                Return mResourceName
            End Get
            Set(ByVal value As String)
                mResourceName = value
            End Set
        End Property

        Public Overridable Property FullResourceName() As String
            Get
                Return mFullResourceName
            End Get
            Set(ByVal value As String)
                mFullResourceName = value
            End Set
        End Property

        Public Overridable Property NewGenerator() As Boolean
            Get
                Return mNewGenerator
            End Get
            Set(ByVal value As Boolean)
                mNewGenerator = value
            End Set
        End Property
    End Class

    Public Class ReportDefinition
        Private ReadOnly mSections As New Sections
        Private ReadOnly mObjects As New ReportObjects

        Public ReadOnly Property Sections() As Sections
            Get
                Return mSections
            End Get
        End Property

        Public ReadOnly Property ReportObjects() As ReportObjects
            Get
                Return mObjects
            End Get
        End Property
    End Class

    Public Class Sections
        Friend ReadOnly List As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Return List(index)
            End Get
        End Property
    End Class

    Public Class Section
        Private ReadOnly mName As String
        Friend ReadOnly IsDetails As Boolean
        Friend ReadOnly ReportObjects As New ReportObjects

        Friend Sub New(ByVal name As String, ByVal isDetails As Boolean)
            mName = name
            Me.IsDetails = isDetails
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return mName
            End Get
        End Property
    End Class

    Public Class ReportObjects
        Friend ReadOnly List As New List(Of ReportObject)

        ''' <summary>The object with this name, or Nothing when the layout has none.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                For Each o As ReportObject In List
                    If String.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase) Then Return o
                Next
                Return Nothing
            End Get
        End Property
    End Class

    Public MustInherit Class ReportObject
        Private ReadOnly mBorder As New Border
        Private ReadOnly mName As String
        Friend LineBreakAfter As Boolean

        Protected Sub New(ByVal name As String)
            mName = name
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return mName
            End Get
        End Property

        Public ReadOnly Property Border() As Border
            Get
                Return mBorder
            End Get
        End Property
    End Class

    Public Class Border
        Private mBackgroundColor As Color = Color.Empty
        Private mBorderColor As Color = Color.Empty

        Public Property BackgroundColor() As Color
            Get
                Return mBackgroundColor
            End Get
            Set(ByVal value As Color)
                mBackgroundColor = value
            End Set
        End Property

        Public Property BorderColor() As Color
            Get
                Return mBorderColor
            End Get
            Set(ByVal value As Color)
                mBorderColor = value
            End Set
        End Property
    End Class

    Public Class TextObject
        Inherits ReportObject

        Private mText As String = ""
        Private mColor As Color = Color.Empty
        Private mFont As Font

        Friend Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub

        Public Property Text() As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = If(value, "")
            End Set
        End Property

        Public Property Color() As Color
            Get
                Return mColor
            End Get
            Set(ByVal value As Color)
                mColor = value
            End Set
        End Property

        Public Property Font() As Font
            Get
                Return mFont
            End Get
            Friend Set(ByVal value As Font)
                mFont = value
            End Set
        End Property
    End Class

    Public Class FieldObject
        Inherits ReportObject

        Private mColor As Color = Color.Empty
        Friend ReadOnly Kind As FieldKind

        Friend Sub New(ByVal name As String, ByVal kind As FieldKind)
            MyBase.New(name)
            Me.Kind = kind
        End Sub

        Public Property Color() As Color
            Get
                Return mColor
            End Get
            Set(ByVal value As Color)
                mColor = value
            End Set
        End Property
    End Class

    Public Class BoxObject
        Inherits ReportObject

        Friend Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
    End Class

    Public Class LineObject
        Inherits ReportObject

        Friend Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
    End Class

    Public Class Database
        Private ReadOnly mTables As New Tables

        Public ReadOnly Property Tables() As Tables
            Get
                Return mTables
            End Get
        End Property
    End Class

    Public Class Tables
        Friend ReadOnly List As New List(Of Table)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Table
            Get
                If index < 0 OrElse index >= List.Count Then Throw New ArgumentOutOfRangeException("index", "Invalid table number.")
                Return List(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Table
            Get
                For Each t As Table In List
                    If String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase) Then Return t
                Next
                Throw New ArgumentException("Invalid table name: " & name)
            End Get
        End Property
    End Class

    Public Class Table
        Private ReadOnly mName As String
        Friend Data As DataTable

        Friend Sub New(ByVal name As String)
            mName = name
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return mName
            End Get
        End Property

        ''' <summary>
        ''' Only a DataTable can be bound here, and it is simply kept for the viewer to show. The
        ''' real SetDataSource also has overloads that take a DataSet and other data sources.
        ''' </summary>
        Public Sub SetDataSource(ByVal dataTable As DataTable)
            Data = dataTable
        End Sub
    End Class

End Namespace
