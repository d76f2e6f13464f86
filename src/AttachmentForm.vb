' Edits one attachment (display name, file name, description and file bytes) for a row of a
' caller-supplied grid, and reports whether the user confirmed the edit. Before showing the form,
' the caller sets dgv and currentRowIndex, and optionally AttachmentInfo and the object ids. Load
' either starts a blank attachment or copies the existing one into the fields. Loading a file,
' applying and loading the form all recompute the total attachment size against
' MainForm.MaxFileSizeOnObject. The result of that check is kept in _exceedsMaxSize, which blocks
' Apply. Apply validates, then writes the fields back into AttachmentInfo and sets ResOK.
Option Explicit On
Public Class AttachmentForm

    ''' <summary>
    ''' True only after a successful Apply; the caller reads it after the form closes.
    ''' </summary>
    Public ResOK As Boolean
    Public AttachmentInfo As AttachmentInfo
    Public ObjectID As String
    Public ObjectKindID As String
    Public dgv As DataGridView
    ''' <summary>
    ''' Index of the grid row being edited; the size and duplicate-name checks skip it so the row is
    ''' not compared with itself.
    ''' </summary>
    Public currentRowIndex As Integer
    ''' <summary>
    ''' Bytes of the attachment's file; null until a file is loaded or an existing attachment
    ''' supplies them.
    ''' </summary>
    Public Data() As Byte
    ''' <summary>
    ''' Copied from AttachmentInfo.Unloaded; when set, CheckDisabledEditing makes the form
    ''' read-only.
    ''' </summary>
    Private _unloaded As Boolean
    ''' <summary>
    ''' Set by UpdateFilesInfo when the summed sizes exceed the per-object limit; checked first by
    ''' IsValid.
    ''' </summary>
    Private _exceedsMaxSize As Boolean
    ''' <summary>
    ''' Unit labels indexed by the magnitude computed in SizeSuffix, where index 0 is bytes and each
    ''' step is a factor of 1024.
    ''' </summary>
    Private ReadOnly SizeSuffixes As String()

    Public Sub New()
        SizeSuffixes = {"байт", "KБ", "MБ", "ГБ", "TB", "ПБ", "EБ", "ЗБ"}

        InitializeComponent()
    End Sub

    Private Function CheckText() As Boolean
        Dim res As Boolean = True

        ' The single-line If/Else If yields True only when both the name and the file name are
        ' non-empty.
        If (tbName.Text = "") Then res = False Else If (tbFileName.Text = "") Then res = False

        Return res
    End Function

    Public Enum SizeUnits
        B = 0

        KB = 1

        MB = 2

        GB = 3

        TB = 4

        PB = 5

        EB = 6

        ZB = 7

        YB = 8
    End Enum

    ''' <summary>
    ''' Formats a byte count with a unit label. The magnitude is log base 1024 of the value,
    ''' converted to Int32, which rounds to the nearest integer. The value is divided by 1 shifted
    ''' left by mag*10, which equals 1024^mag. For example, 1,048,576 gives mag 2, adjusted size 1
    ''' and "1.0" plus the third label, with separators taken from the current culture.
    ''' </summary>
    Private Function SizeSuffix(ByVal value As Long, Optional ByVal decimalPlaces As Int32 = 1) As String
        If (decimalPlaces < 0) Then Throw New ArgumentOutOfRangeException("decimalPlaces")
        If (value < 0) Then Return ("-" + SizeSuffix(-value, decimalPlaces))
        If (value = 0) Then Return [String].Format("{0:n" + decimalPlaces.ToString() + "} байт", 0)
        Dim mag As Integer = CType(Math.Log(value, 1024), Int32)
        Dim adjustedSize As Decimal = CType(value / (1L << (mag * 10)), Decimal)
        ' Moves to the next unit when rounding would display four digits, so a value never shows
        ' as 1000 or more of one unit.
        If (Math.Round(adjustedSize, decimalPlaces) >= 1000) Then
            mag += 1
            adjustedSize /= 1024
        End If
        Return [String].Format("{0:n" + decimalPlaces.ToString() + "} {1}", adjustedSize, SizeSuffixes(mag))
    End Function

    Private Function ToSize(value As Long, unit As SizeUnits) As String
        Dim pow = Math.Pow(1024, unit)
        Dim outputValue = value / pow
        Return outputValue.ToString("0.00")
    End Function

    ''' <summary>
    ''' Sums the stored sizes of every other row's AttachmentInfo in column 3, then adds this form's
    ''' Data. The edited row is therefore counted with its new file, not its old one. Rows whose
    ''' cell or data is empty add nothing.
    ''' </summary>
    Private Function GetCurrentAttachmentsSize() As Long
        Dim total = 0L
        For index = 0 To dgv.RowCount - 1
            If index = currentRowIndex Then Continue For

            Dim info = DirectCast(dgv.Rows(index).Cells(3).Value, AttachmentInfo)
            If info IsNot Nothing Then
                If info.Data IsNot Nothing Then total += info.Data.Length
            End If
        Next

        If Data IsNot Nothing Then total += Data.Length

        Return total
    End Function

    Private Sub UpdateFilesInfo()
        slBusySizeInfo.Text = ""
        slFreeSizeInfo.Text = ""

        Dim currentAttachmentsSize = GetCurrentAttachmentsSize()
        Dim maxFileSizeOnObject = MainForm.MaxFileSizeOnObject

        Dim freeSizeOnObject = maxFileSizeOnObject - currentAttachmentsSize

        ' A negative remainder means the limit is exceeded; it is clamped to 0 so the labels never
        ' show a negative free size.
        _exceedsMaxSize = (freeSizeOnObject < 0)
        If _exceedsMaxSize Then
            freeSizeOnObject = 0
        End If

        Dim infoColor = Drawing.Color.Green
        Dim freeMoreZero = freeSizeOnObject > 0

        If Not freeMoreZero Then infoColor = Drawing.Color.Red

        Dim maxSize = SizeSuffix(maxFileSizeOnObject, 1)
        Dim currentSize = SizeSuffix(currentAttachmentsSize)
        Dim freeSize = SizeSuffix(freeSizeOnObject)

        slBusySizeInfo.ForeColor = infoColor
        slBusySizeInfo.Text = String.Format("Занято {0} из {1}", currentSize, maxSize)

        ' With no free space left, the free-size label stays blank, and only the occupied line is
        ' shown, in red.
        If freeMoreZero Then
            slFreeSizeInfo.ForeColor = infoColor
            slFreeSizeInfo.Text = String.Format("Свободно {0} из {1}", freeSize, maxSize)
        End If
    End Sub

    Private Sub AttachmentForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim toolTipLoadFile As New ToolTip

        toolTipLoadFile.SetToolTip(Me.btnLoad, "Загружает файл с рабочего места балансодержателя")

        Dim toolTipUnLoadFile As New ToolTip

        toolTipUnLoadFile.SetToolTip(Me.btnUnLoad, "Выгружает файл на рабочее место балансодержателя")

        tbFileName.Enabled = True
        btnUnLoad.Enabled = False

        ' A new attachment gets a fresh AttachmentInfo, which Apply later fills. An existing one
        ' has its fields and bytes copied into the form and can be saved back to disk through
        ' Unload.
        If AttachmentInfo Is Nothing Then
            AttachmentInfo = New AttachmentInfo

            tbName.Text = ""
            tbFileName.Text = ""
            rtbDescription.Text = ""

            tbFileName.Enabled = False
        Else
            tbFileName.Text = AttachmentInfo.FileName

            tbFileName.Enabled = False
            btnUnLoad.Enabled = True

            tbName.Text = AttachmentInfo.Name
            rtbDescription.Text = AttachmentInfo.Description
            Data = AttachmentInfo.Data
            ObjectID = AttachmentInfo.ObjectID
            ObjectKindID = AttachmentInfo.ObjectKindID
            _unloaded = AttachmentInfo.Unloaded

        End If

        ' Runs after the branch above so that the read-only state overrides the button states just
        ' set.
        CheckDisabledEditing()

        UpdateFilesInfo()
    End Sub

    Private Sub CheckDisabledEditing()
        If _unloaded = False Then Return

        btnLoad.Enabled = False
        btnUnLoad.Enabled = False
        btnApply.Enabled = False

        tbBrowse.Enabled = False
        tbFileName.Enabled = False
        tbName.Enabled = False
        rtbDescription.Enabled = False
    End Sub

    Private Function IsValid() As Boolean
        ' The checks run in a fixed order: size limit, required fields, loaded bytes, duplicate
        ' file name, then Utils.CheckAttachment. Only the first failure is reported.
        If (CheckIsExceedsMaxSizeMessage()) Then Return False

        If CheckText() = False Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)

            Return False
        End If

        If Data Is Nothing Then
            MsgBox("Файл с именем """ + tbFileName.Text + """ не загружен!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)

            Return False
        End If

        If CheckFileName() = False Then
            MsgBox("Файл с именем """ + tbFileName.Text + """ уже существует!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)

            Return False
        End If

        ' A temporary AttachmentInfo carrying only the file name is passed to
        ' Utils.CheckAttachment, which returns its message through the ByRef argument.
        Dim info As New AttachmentInfo

        info.FileName = tbFileName.Text

        Dim message As String = ""

        If Utils.CheckAttachment(info, message) = False Then
            MsgBox(message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)

            Return False
        End If

        Return True
    End Function

    Private Function CheckIsExceedsMaxSizeMessage() As Boolean
        If (_exceedsMaxSize) Then
            ShowExceedsMaxSizeMessage()
            Return True
        End If

        Return False
    End Function

    Private Sub ShowExceedsMaxSizeMessage()
        MsgBox(String.Format("Суммарный объем вложений превышает {0}!", SizeSuffix(MainForm.MaxFileSizeOnObject, 1)), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
    End Sub

    ''' <summary>
    ''' Returns False as soon as another row's attachment has exactly the same file name as the text
    ''' box.
    ''' </summary>
    Private Function CheckFileName() As Boolean
        Dim res As Boolean = True
        Dim i As Integer
        Dim fileName As String = tbFileName.Text
        Dim attachment As AttachmentInfo
        Dim rowCount As Integer = dgv.RowCount - 1

        For i = 0 To rowCount
            If (i = currentRowIndex) Then Continue For
            attachment = dgv.Rows(i).Cells(3).Value()

            If Not attachment Is Nothing Then
                If attachment.FileName = fileName Then
                    res = False
                    Exit For
                End If
            End If
        Next

        CheckFileName = res

    End Function

    Private Sub btnApply_Click(sender As System.Object, e As System.EventArgs) Handles btnApply.Click
        If (IsValid() = False) Then Return

        ResOK = True

        ' Writes into the instance set by the caller or created in Load, so the caller sees the
        ' edits through the same reference.
        With AttachmentInfo
            .FileName = tbFileName.Text
            .Name = tbName.Text
            .Description = rtbDescription.Text
            .Data = Data
            .ObjectID = ObjectID
            .ObjectKindID = ObjectKindID
        End With

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ResOK = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' A cancelled dialog still falls through to the size refresh below. A read failure caused by
    ''' an IO or access error shows a message and returns before the refresh, leaving the previous
    ''' Data unchanged.
    ''' </summary>
    Private Sub btnLoad_Click(sender As System.Object, e As System.EventArgs) Handles btnLoad.Click
        If openFileDialog.ShowDialog() = DialogResult.OK Then
            Dim fileName As String = openFileDialog.FileName
            Dim fileData() As Byte

            Try
                fileData = System.IO.File.ReadAllBytes(fileName)
            Catch ex As Exception When TypeOf ex Is System.IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
                MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Return
            End Try

            tbName.Text = System.IO.Path.GetFileNameWithoutExtension(fileName)
            ' The display name keeps the original base name, while the stored file name goes
            ' through Utils.FixedAttachmentName. The full source path is placed in the description
            ' and the browse box.
            tbFileName.Text = Utils.FixedAttachmentName(System.IO.Path.GetFileName(fileName))

            rtbDescription.Text = fileName
            tbBrowse.Text = fileName
            Data = fileData

            tbFileName.Enabled = True
            btnUnLoad.Enabled = False
        End If

        UpdateFilesInfo()

        ' Warns immediately when the newly loaded file pushes the total over the limit, instead of
        ' waiting for Apply.
        CheckIsExceedsMaxSizeMessage()
    End Sub

    Private Sub btnUnLoad_Click(sender As System.Object, e As System.EventArgs) Handles btnUnLoad.Click
        If Not (String.IsNullOrEmpty(tbFileName.Text)) Then
            Dim fileName = tbFileName.Text
            Dim extension = System.IO.Path.GetExtension(fileName)
            Using dlgSave As New SaveFileDialog()

            With dlgSave
                .FileName = fileName
                ' The save dialog's filter and default extension are built from the stored file
                ' name's extension, so the saved file keeps the same type.
                .Filter = String.Format("(*{0})|*{0}", extension)
                .DefaultExt = extension
                .AddExtension = True

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    System.IO.File.WriteAllBytes(.FileName, Data)

                    MsgBox("Файл выгружен.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                End If
            End With
            End Using
        End If
    End Sub
End Class
