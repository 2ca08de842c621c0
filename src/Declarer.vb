Public Module Declarer

    ''' <summary>
    ''' The prefix for the main version
    ''' </summary>
    Public Const MAIN_VER As String = "1.0"

    ''' <summary>
    ''' The prefix for the build version
    ''' </summary>
    Public Const BUILD_VER As String = "011"

    ''' <summary>
    ''' Copyright years and the base spacing
    ''' </summary>
    Public Const COPYRIGHT As String = "2018-2020",
                 BaseSpacing As Integer = 9

    ''' <summary>
    ''' The product name
    ''' </summary>
    Public Const ProductName As String = "GarveVex Bulk Renamer"

    ''' <summary>
    ''' The language names
    ''' </summary>
    Public Const LangEnglish As String = "English",
                 LangGerman As String = "Deutsch",
                 LangSpanish As String = "Español",
                 LangFrench As String = "Français",
                 LangItalian As String = "Italiano",
                 LangPolish As String = "Polski",
                 LangDutch As String = "Nederlands",
                 LangSlovenian As String = "Slovenščina",
                 LangPortugueseBrazil As String = "Português (Brasil)",
                 LangTurkish As String = "Türkçe",
                 LangRussian As String = "Русский",
                 LangArabic As String = "العربية",
                 LangSimplifiedChinese As String = "简体中文",
                 LangTraditionalChinese As String = "繁體中文",
                 LangKorean As String = "한국어"

    ''' <summary>
    ''' The start path
    ''' </summary>
    Public startPath As String = String.Empty

    ''' <summary>
    ''' The language xml document
    ''' </summary>
    Public LangDocument As New Xml.XmlDocument()

    ''' <summary>
    ''' The language xml element
    ''' </summary>
    Public LangRoot As Xml.XmlElement

    ''' <summary>
    ''' The boolean flag if the system is loading source.
    ''' </summary>
    Public loadingSource As Boolean

    Public topBottomColor As Color = Color.FromArgb(79, 79, 79),
              sideColor As Color = Color.FromArgb(97, 97, 97),
              borderColor As Color = Color.FromArgb(228, 228, 228),
              sideSplitterColor As Color = Color.FromArgb(119, 119, 119)

    ''' <summary>
    ''' Comparer that reverses the default Double order, so sorted collections built with it list
    ''' the largest key first.
    ''' </summary>
    Public Class DblDescComparer
        Inherits Comparer(Of Double)

        Public Overrides Function Compare(ByVal x As Double, ByVal y As Double) _
         As Integer
            ' Passing y before x flips the sign of the default result; for example, 20 and 15 give
            ' a negative result, so 20 sorts before 15.
            Return Comparer(Of Double).Default.Compare(y, x)
        End Function
    End Class

    ''' <summary>
    ''' Comparer of ListViewItems by the text of one column, so a list sorted with it follows that
    ''' column; the order is reversed for SortOrder.Descending.
    ''' </summary>
    Public Class ListViewItemComparer
        Implements IComparer

        Private col As Integer
        Private order As SortOrder

        Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
            col = column
            Me.order = order
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
         Implements IComparer.Compare
            Dim result As Integer = String.Compare(CType(x, ListViewItem).SubItems(col).Text, _
                                                   CType(y, ListViewItem).SubItems(col).Text)
            ' Swapping the sign lists the larger text first.
            If order = SortOrder.Descending Then result = -result
            Return result
        End Function
    End Class

End Module
