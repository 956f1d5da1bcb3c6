' Stand-in for DevExpress.XtraScheduler (DevExpress WinForms suite, not served): a SchedulerStorage that
' holds appointments and labels and writes/reads them as plain XML, and a SchedulerControl over a ListView
' that lists the storage's appointments by start, coloured by label, with selection and deletion.
' View settings (view type, time rulers) are stored properties.
Imports System.Xml

Namespace DevExpress.XtraScheduler

    Public Enum SchedulerViewType
        Month
    End Enum

    Public Enum AppointmentType
        Normal
    End Enum

    Public Class TimeRuler
    End Class

    Public Class SchedulerViewBase
        Public Property Enabled As Boolean = True
        Public ReadOnly Property TimeRulers As New List(Of TimeRuler)
    End Class

    Public Class SchedulerViewRepository
        Public ReadOnly Property DayView As New SchedulerViewBase
        Public ReadOnly Property WeekView As New SchedulerViewBase
        Public ReadOnly Property FullWeekView As New SchedulerViewBase With {.Enabled = False}
        Public ReadOnly Property WorkWeekView As New SchedulerViewBase
    End Class

    Public Class Appointment
        Friend Property Type As AppointmentType
        Public Property Start As Date
        Public Property [End] As Date
        Public Property Subject As String = ""
        Public Property Description As String = ""
        Public Property LabelKey As Object
    End Class

    Public Class AppointmentLabel
        Friend Property Id As Object
        Friend Property DisplayName As String
        Friend Property MenuCaption As String
        Friend Property Color As Color
    End Class

    Public Class AppointmentLabelCollection
        Inherits List(Of AppointmentLabel)
        Public Function CreateNewLabel(id As Object, displayName As String, menuCaption As String, color As Color) As AppointmentLabel
            Return New AppointmentLabel With {.Id = id, .DisplayName = displayName, .MenuCaption = menuCaption, .Color = color}
        End Function
    End Class

    Public Class AppointmentCollection
        Inherits List(Of Appointment)
        Friend Changed As Action

        Public Sub WriteXml(fileName As String)
            Dim doc As New XmlDocument
            Dim root = doc.AppendChild(doc.CreateElement("Appointments"))
            For Each a In Me
                Dim el = doc.CreateElement("Appointment")
                el.SetAttribute("Type", a.Type.ToString)
                el.SetAttribute("Start", XmlConvert.ToString(a.Start, XmlDateTimeSerializationMode.Unspecified))
                el.SetAttribute("End", XmlConvert.ToString(a.End, XmlDateTimeSerializationMode.Unspecified))
                el.SetAttribute("Subject", a.Subject)
                el.SetAttribute("Description", a.Description)
                If a.LabelKey IsNot Nothing Then el.SetAttribute("LabelKey", a.LabelKey.ToString)
                root.AppendChild(el)
            Next
            doc.Save(fileName)
        End Sub

        ' Replaces the appointments with those in the file.
        Public Sub ReadXml(fileName As String)
            Dim doc As New XmlDocument
            doc.Load(fileName)
            Clear()
            For Each el As XmlElement In doc.DocumentElement.ChildNodes.OfType(Of XmlElement)()
                Dim a As New Appointment With {
                    .Start = XmlConvert.ToDateTime(el.GetAttribute("Start"), XmlDateTimeSerializationMode.Unspecified),
                    .End = XmlConvert.ToDateTime(el.GetAttribute("End"), XmlDateTimeSerializationMode.Unspecified),
                    .Subject = el.GetAttribute("Subject"), .Description = el.GetAttribute("Description")}
                If el.HasAttribute("LabelKey") Then a.LabelKey = el.GetAttribute("LabelKey")
                Add(a)
            Next
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    Public Class AppointmentStorage
        Friend Changed As Action
        ''' <summary>
        ''' Adding to or removing from Items directly refreshes no bound control here; only
        ''' AppointmentStorage.Add and ReadXml call Changed, while DevExpress reports every change
        ''' to its appointments.
        ''' </summary>
        Public ReadOnly Property Items As New AppointmentCollection
        Public ReadOnly Property Labels As New AppointmentLabelCollection
        Public Sub New()
            Items.Changed = Sub() If Changed IsNot Nothing Then Changed()
        End Sub
        Public Sub Add(apt As Appointment)
            Items.Add(apt)
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    Public Class SchedulerStorage
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property Appointments As New AppointmentStorage
        Public Property EnableReminders As Boolean
        Public Function CreateAppointment(type As AppointmentType) As Appointment
            Return New Appointment With {.Type = type, .Start = Date.Now, .End = Date.Now.AddHours(1)}
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Appointments appear as rows of a details list, sorted by start, with the label's colour as
    ''' the row background. DevExpress's SchedulerControl draws day, week and month calendars
    ''' instead, and here ActiveViewType and Views change nothing on screen.
    ''' </summary>
    Public Class SchedulerControl
        Inherits ListView
        Implements ISupportInitialize
        Private mStorage As SchedulerStorage
        Private mStart As Date = Date.Today

        Public Sub New()
            View = System.Windows.Forms.View.Details
            FullRowSelect = True
            HideSelection = False
            Columns.Add("Start", 140)
            Columns.Add("End", 140)
            Columns.Add("Subject", 220)
            Columns.Add("Description", 400)
        End Sub

        Public Property ActiveViewType As SchedulerViewType = SchedulerViewType.Month
        Public ReadOnly Property Views As New SchedulerViewRepository

        Public Property DataStorage As SchedulerStorage
            Get
                Return mStorage
            End Get
            Set(value As SchedulerStorage)
                mStorage = value
                ' A storage keeps a single callback, so binding it to a second control here stops
                ' refreshes of the first, while DevExpress storage notifies every control bound to
                ' it.
                If value IsNot Nothing Then value.Appointments.Changed = AddressOf RefreshAppointments
                RefreshAppointments()
            End Set
        End Property

        Public ReadOnly Property Storage As SchedulerStorage
            Get
                Return mStorage
            End Get
        End Property

        ' The first day shown: the list scrolls to the first appointment from this day on.
        Public Property Start As Date
            Get
                Return mStart
            End Get
            Set(value As Date)
                mStart = value
                RefreshAppointments()
            End Set
        End Property

        Private Sub RefreshAppointments()
            BeginUpdate()
            Items.Clear()
            If mStorage IsNot Nothing Then
                For Each a In mStorage.Appointments.Items.OrderBy(Function(x) x.Start)
                    Dim it As New ListViewItem({a.Start.ToString("yyyy-MM-dd HH:mm"), a.End.ToString("yyyy-MM-dd HH:mm"), a.Subject, a.Description}) With {.Tag = a}
                    Dim lab = mStorage.Appointments.Labels.FirstOrDefault(Function(l) l.Id IsNot Nothing AndAlso a.LabelKey IsNot Nothing AndAlso l.Id.ToString = a.LabelKey.ToString)
                    If lab IsNot Nothing Then it.BackColor = lab.Color
                    Items.Add(it)
                Next
            End If
            EndUpdate()
            For Each it As ListViewItem In Items
                If CType(it.Tag, Appointment).Start >= mStart Then
                    it.EnsureVisible()
                    Exit For
                End If
            Next
        End Sub

        Public Sub DeleteSelectedAppointments()
            If mStorage Is Nothing Then Return
            For Each it As ListViewItem In Items
                If it.Selected Then mStorage.Appointments.Items.Remove(CType(it.Tag, Appointment))
            Next
            RefreshAppointments()
        End Sub

        Public Sub SelectNextAppointment()
            If Items.Count = 0 Then Return
            Dim i = If(FocusedItem Is Nothing, -1, FocusedItem.Index)
            SelectedItems.Clear()
            Dim it = Items(Math.Min(i + 1, Items.Count - 1))
            it.Selected = True
            it.Focused = True
            it.EnsureVisible()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
