' Stand-in for the XlsReportCtrl report control, which can't be had here. It fills an .xls
' template through NPOI: each page is a copy of a template sheet. The preview renderer and the
' printer are not rebuilt: PreView saves the book and shows a plain window that names it, and
' DoPrint writes the book into the folder print\ beside the program.
Namespace VBReport.XlsReportCtrl

    Public Enum xlCtrlMode
        ctrlView
        rptSingleOut
    End Enum

    Public Enum xlViewZoom
        ctrlViewDefault
    End Enum

    Public Class XlsReportCtrl
        Inherits UserControl

        Public Property CtrlMode As xlCtrlMode
        Public Property TempPath As String = ""
        Public Property FileName As String

        Public ReadOnly Property Start As New StartPart(Me)
        Public ReadOnly Property Page As New PagePart(Me)
        Public ReadOnly Property [Option] As New OptionPart()
        Public ReadOnly Property Out As New OutPart(Me)

        Private Book As HSSFWorkbook
        Private TemplateSheets As Integer
        Private CurrentSheet As ISheet

        ''' <summary>A cell of the page that is open, such as "AB36".</summary>
        Public Function Cell(ByVal strAddress As String) As CellPart
            Return New CellPart(CurrentSheet, strAddress)
        End Function

        Public Class StartPart
            Private ReadOnly Owner As XlsReportCtrl
            Friend Sub New(ByVal objOwner As XlsReportCtrl)
                Owner = objOwner
            End Sub

            ''' <summary>Opens the template named by FileName.</summary>
            Public Sub File()
                If Not IO.File.Exists(Owner.FileName) Then Throw New IO.FileNotFoundException("テンプレートがありません: " & Owner.FileName)
                Using fs As New IO.FileStream(Owner.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                    Owner.Book = New HSSFWorkbook(fs)
                End Using
                Owner.TemplateSheets = Owner.Book.NumberOfSheets
            End Sub
        End Class

        Public Class PagePart
            Private ReadOnly Owner As XlsReportCtrl
            Public ReadOnly Property Attr As New AttrPart(Me)
            Friend Sub New(ByVal objOwner As XlsReportCtrl)
                Owner = objOwner
            End Sub

            ''' <summary>Starts a new page as a copy of the template's sheet strSheet.</summary>
            Public Sub Begin(ByVal strSheet As String, ByVal strName As String)
                Dim intIndex As Integer = Owner.Book.GetSheetIndex(strSheet)
                If intIndex < 0 Then Throw New ArgumentException("シートがありません: " & strSheet)
                Owner.CurrentSheet = Owner.Book.CloneSheet(intIndex)
                Owner.Book.SetSheetName(Owner.Book.NumberOfSheets - 1, (Owner.Book.NumberOfSheets - Owner.TemplateSheets).ToString)
            End Sub

            Public Sub [End]()
                Owner.CurrentSheet = Nothing
            End Sub

            Public Class AttrPart
                Private ReadOnly Owner As PagePart
                Friend Sub New(ByVal objOwner As PagePart)
                    Owner = objOwner
                End Sub

                ''' <summary>1 centres the open page horizontally on paper.</summary>
                Public WriteOnly Property Center As Integer
                    Set(value As Integer)
                        Owner.Owner.CurrentSheet.HorizontallyCenter = (value <> 0)
                    End Set
                End Property
            End Class
        End Class

        Public Class CellPart
            Private ReadOnly Sheet As ISheet
            Private ReadOnly Address As String
            Friend Sub New(ByVal objSheet As ISheet, ByVal strAddress As String)
                Sheet = objSheet
                Address = strAddress
            End Sub

            Public WriteOnly Property Value As String
                Set(value As String)
                    Dim objRef As New NPOI.SS.Util.CellReference(Address)
                    Dim objRow As IRow = If(Sheet.GetRow(objRef.Row), Sheet.CreateRow(objRef.Row))
                    Dim objCell As ICell = If(objRow.GetCell(objRef.Col), objRow.CreateCell(objRef.Col))
                    objCell.SetCellValue(value)
                End Set
            End Property
        End Class

        Public Class OptionPart
            Public Property ViewCaption As String
            Public Property ViewWindowState As FormWindowState
            Public Property ViewZoom As xlViewZoom
            Public Property SaveName As String
            Public Property PrinterName As String = ""

            Public Function SetPrinter(ByVal blnDialog As Boolean, ByVal strPrinter As String) As Boolean
                PrinterName = strPrinter
                Return True
            End Function
        End Class

        Public Class OutPart
            Private ReadOnly Owner As XlsReportCtrl
            Friend Sub New(ByVal objOwner As XlsReportCtrl)
                Owner = objOwner
            End Sub

            ''' <summary>Saves the book under SaveName in TempPath (beside the program when empty) and shows a window that names it.</summary>
            Public Sub PreView()
                Dim strFolder As String = If(String.IsNullOrEmpty(Owner.TempPath), Application.StartupPath, Owner.TempPath)
                Dim strFile As String = Save(IO.Path.Combine(strFolder, Owner.Option.SaveName))
                Dim objForm As New Form With {.Text = Owner.Option.ViewCaption, .WindowState = Owner.Option.ViewWindowState}
                objForm.Controls.Add(New Label With {.Dock = DockStyle.Fill, .Text = strFile & vbCrLf & Owner.Book.NumberOfSheets & " ページ"})
                objForm.Show()
            End Sub

            ''' <summary>Writes the book as strName.xls into print\ beside the program, with the printer's name in its comments.</summary>
            Public Sub DoPrint(ByVal strName As String)
                Dim strFolder As String = IO.Path.Combine(Application.StartupPath, "print")
                IO.Directory.CreateDirectory(strFolder)
                Owner.Book.CreateInformationProperties()
                Owner.Book.SummaryInformation.Comments = "Printer: " & Owner.Option.PrinterName
                Save(IO.Path.Combine(strFolder, strName & ".xls"))
            End Sub

            Private Function Save(ByVal strFile As String) As String
                For i As Integer = Owner.TemplateSheets - 1 To 0 Step -1
                    Owner.Book.RemoveSheetAt(i)
                Next
                Owner.TemplateSheets = 0
                Using fs As New IO.FileStream(strFile, IO.FileMode.Create)
                    Owner.Book.Write(fs)
                End Using
                Return strFile
            End Function
        End Class

    End Class

End Namespace
