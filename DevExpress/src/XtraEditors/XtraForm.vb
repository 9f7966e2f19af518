Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Namespace XtraEditors
    ''' <summary>
    ''' The base form class which implements the look-and-feel capability.
    ''' </summary>
    ''' <remarks>Applications use form properties, methods, and events to program the form. Use the properties and methods to determine or change the form's color, size, position, appearance, parent form (in case of Multiple Document Interface (MDI)), and border controls. Use the Form class events to both fire code in response to user actions (such as clicking the mouse or typing at the keyboard) and to enable other objects to fire code within the form.</remarks>
    Public Class XtraForm
        Inherits System.Windows.Forms.Form
        Implements DevExpress.LookAndFeel.ISupportLookAndFeel, IDXControl

        ''' <summary>
        ''' Win32 style bits used when the handle is created. GetCreateParams ORs WS_POPUP into
        ''' Style and clears WS_EX_WINDOWEDGE from ExStyle whenever the skin painter is allowed.
        ''' </summary>
        Private Const WS_CAPTION As Integer = &HC00000           '  WS_BORDER or WS_DLGFRAME  
        Private Const WS_BORDER As Integer = &H800000
        Private Const WS_DLGFRAME As Integer = &H400000
        Private Const WS_VSCROLL As Integer = &H200000
        Private Const WS_HSCROLL As Integer = &H100000
        Private Const WS_SYSMENU As Integer = &H80000
        Private Const WS_THICKFRAME As Integer = &H40000
        Private Const WS_EX_TOOLWINDOW As Integer = &H80
        ''' <summary>
        ''' &amp;H80000000 does not fit a positive Integer, so this constant is negative: only the
        ''' sign bit is set. OR-ing it into Style still sets exactly that top bit.
        ''' </summary>
        Private Const WS_POPUP As Integer = &H80000000
        Private Const WS_EX_WINDOWEDGE As Integer = &H100

        ''' <summary>
        '''   Creates a new instance of the <see cref="XtraForm"></see>  class.
        ''' </summary>
        ''' <remarks>
        ''' The constructor for the <see cref="XtraForm"></see> class.
        ''' </remarks>
        Public Sub New()
            ' The helper must exist before UpdateSkinPainter runs. GetAllowSkin and
            ' CreateFormBorderPainter read LookAndFeel, which comes from Helper.
            If _helper Is Nothing Then _helper = New ControlHelper(Me, True)
            UpdateSkinPainter()
        End Sub

        ''' <summary>
        '''   Disposes of the resources (other than memory) used by the <see cref="XtraForm"></see> .
        ''' </summary>
        ''' <param name="disposing">Indicates whether managed resources or unmanaged resources should be released. 
        ''' <para>true - to release both managed and unmanaged resources; false - to release only unmanaged resources </para></param>
        ''' <remarks>
        ''' This method is overridden to dispose of any painter which is used to paint the form's title bar and border
        ''' </remarks>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' The MDI parent's handler is removed only when disposing is True. Its
            ' MdiChildActivate event holds a reference to this form and would keep calling the
            ' handler after disposal.
            Helper.Dispose()
            MyBase.Dispose(disposing)
            If disposing Then
                UnsubscribeRememberedMdiParent()
            End If
            ' The painter is released on both dispose paths. It is then set to Nothing so WndProc
            ' and the paint overrides stop routing through it.
            If painter IsNot Nothing Then painter.Dispose()
            painter = Nothing
        End Sub
        Friend ReadOnly Property FormPainter() As DevExpress.Skins.XtraForm.FormPainter
            Get
                Return painter
            End Get
        End Property

        Private ReadOnly Property IDXControl_Control As System.Windows.Forms.Control Implements IDXControl.Control
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' Runs on every skin or style change. Clearing the cached default appearance makes the
        ''' next DefaultAppearance read rebuild it from the new skin.
        ''' </summary>
        Private Sub OnLookAndFeelStyleChanged(ByVal sender As Object) Implements IDXControl.OnLookAndFeelStyleChanged
            _defaultAppearance = Nothing
            OnAppearance_Changed(sender)
            ' The native window theme and frame are touched only when a painter was created or
            ' removed. With a painter the theme is disabled; without one it is reset, then the
            ' frame change is forced and the form refreshed.
            Dim isPainterUpdated As Boolean = UpdateSkinPainter()
            If IsHandleCreated Then
                If painter IsNot Nothing Then painter.ResetDefaultAppearance()
                If isPainterUpdated Then
                    If FormPainter Is Nothing Then
                        Utils.WXPaint.WXPPainter.Default.ResetWindowTheme(Me)
                    Else
                        Utils.WXPaint.WXPPainter.Default.DisableWindowTheme(Me)
                    End If
                    DevExpress.Skins.XtraForm.FormPainter.ForceFrameChanged(Me)
                    Refresh()
                End If
            End If
        End Sub

        Private Sub OnAppearanceChanged(ByVal sender As Object) Implements IDXControl.OnAppearanceChanged
            OnAppearance_Changed(sender)
        End Sub
        Private ReadOnly Property IgnoreChildren() As Boolean Implements DevExpress.LookAndFeel.ISupportLookAndFeel.IgnoreChildren
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Overridden to support the painting of the control's title bar and borders using the current skin
        ''' </summary>
        ''' <param name="msg">Represents the messages to send to the control</param>
        Protected Overrides Sub WndProc(ByRef msg As System.Windows.Forms.Message)
            ' The painter sees every message first. If DoWndProc returns True, the message never
            ' reaches the default Form processing.
            If Not painter Is Nothing AndAlso painter.DoWndProc(msg) Then Return
            MyBase.WndProc(msg)
        End Sub
        ''' <summary>
        ''' Target of painter.BaseWndProc. It gives the painter the default Form processing without
        ''' re-entering this WndProc, which would hand the message back to the painter.
        ''' </summary>
        Private Sub DoBase(ByRef msg As System.Windows.Forms.Message)
            MyBase.WndProc(msg)
        End Sub
        Protected ReadOnly Property Helper() As ControlHelper
            Get
                ' Mono's Form constructor reads Font before Sub New runs, so the first read makes the helper.
                If _helper Is Nothing Then _helper = New ControlHelper(Me, True)
                Return _helper
            End Get
        End Property


        ''' <summary>
        ''' Designer hooks found by name for the Appearance property. ShouldSerializeAppearance and
        ''' ResetAppearance follow the ShouldSerializeX/ResetX convention.
        ''' </summary>
        Private Function ShouldSerializeAppearance() As Boolean
            Return Appearance.ShouldSerialize()
        End Function

        Private Sub ResetAppearance()
            Appearance.Reset()
        End Sub
        ''' <summary>
        ''' Gets the appearance settings used to paint the form.
        ''' </summary>
        ''' <value></value>
        ''' <remarks>Use this property to get access to appearance settings used to paint the form.</remarks>
        <Category("Appearance"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets the appearance settings used to paint the form.")> _
        Public ReadOnly Property Appearance() As Utils.AppearanceObject
            Get
                Return Helper.Appearance
            End Get
        End Property

        Private Function ShouldSerializeLookAndFeel() As Boolean
            Return LookAndFeel.ShouldSerialize()
        End Function

        ''' <summary>
        ''' Provides access to the settings that control the look-and-feel of all the DevExpress controls contained within the form.
        ''' </summary>
        ''' <value></value>
        ''' <remarks>Use this property to access the look-and-feel settings applied to all the DevExpress controls contained within the form.</remarks>
        <Description("Provides access to the settings that control the look-and-feel of all the DevExpress controls contained within the form."), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Appearance")> _
        Public ReadOnly Property LookAndFeel() As DevExpress.LookAndFeel.UserLookAndFeel Implements DevExpress.LookAndFeel.ISupportLookAndFeel.LookAndFeel
            Get
                Return Helper.LookAndFeel
            End Get
        End Property

        ''' <summary>
        ''' Called when the appearance property has been changed.
        ''' </summary>
        ''' <param name="sender">The form which triggered the change event</param>
        ''' <remarks>Use this method to provide your own handling of the appearance property changes.</remarks>
        Protected Sub OnAppearance_Changed(ByVal sender As Object)
            ' Before the handle exists there is nothing to repaint. Raising OnBackColorChanged
            ' lets child controls that inherit BackColor pick up the new colour.
            If IsHandleCreated Then
                OnBackColorChanged(EventArgs.Empty)
                Invalidate()
            End If
        End Sub

        ''' <summary>
        ''' Gets or sets whether the form's title bar and borders are painted using the current skin.
        ''' </summary>
        ''' <value></value>
        ''' <remarks>Set this property to <b>true</b> to enable the painting of the form's title bar and borders using the current skin. 
        ''' The skin settings are taken from the <see cref="XtraForm.LookAndFeel">LookAndFeel </see> property for the current form.
        ''' </remarks>
        <DefaultValue(True), Browsable(False), Description("Gets or sets whether the form's title bar and borders are painted using the current skin."), Category("Appearance")> _
        Public Property AllowFormSkin() As Boolean
            Get
                Return _allowFormSkin
            End Get
            Set(ByVal value As Boolean)
                ' Recreating the handle is needed because the style bits from GetCreateParams
                ' apply only when a handle is created.
                If AllowFormSkin = value Then Return
                _allowFormSkin = value
                UpdateSkinPainter()
                If IsHandleCreated Then RecreateHandle()
            End Set
        End Property
        ''' <summary>
        ''' Creates or removes the skin painter which is used to paint the form title bar if necessary.
        ''' </summary>
        ''' <returns><b>True</b> if a skin painter was created or removed; otherwise, <b>false</b>.</returns>
        Protected Function UpdateSkinPainter() As Boolean
            ' Three cases. Skin not allowed: any painter is disposed and dropped, returning True
            ' only if one existed. Allowed with no painter: one is created and hooked, returning
            ' True. Allowed with a painter: it is only refreshed, returning False.
            Dim result As Boolean = False
            If Not GetAllowSkin() Then
                If painter IsNot Nothing Then
                    result = True
                    painter.Dispose()
                End If
                painter = Nothing
            ElseIf painter Is Nothing Then
                painter = CreateFormBorderPainter()
                ' Without this handler the painter cannot reach default message processing.
                AddHandler painter.BaseWndProc, AddressOf DoBase
                result = True
            Else
                painter.ResetDefaultAppearance()
                painter.ForceFrameChanged()
            End If
            Return result
        End Function
        ''' <summary>
        ''' Creates a skin painter which will be used to paint the form title bar if necessary.
        ''' </summary>
        ''' <returns>A new <see cref="DevExpress.Skins.XtraForm.FormPainter"></see> to be used by the current form.</returns>
        ''' <remarks>Override this method if you need to create your own skin painter. To enable the display of the form's title bar and borders, you should override the <see cref="GetAllowSkin"></see> method.
        ''' </remarks>
        Protected Overridable Function CreateFormBorderPainter() As Skins.XtraForm.FormPainter
            Return New Skins.XtraForm.FormPainter(Me, LookAndFeel)
        End Function
        ''' <summary>
        ''' Determines if the form is is painted using the current skin.
        ''' </summary>
        ''' <returns><b>True</b> if the form is is painted using the current skin; otherwise, <b>false</b>.</returns>
        ''' <remarks>Override this method to enable the painting of the form's title bar and borders using the current skin. 
        ''' The skin settings are taken from the <see cref="XtraForm.LookAndFeel">LookAndFeel </see> property for the current form.
        ''' </remarks>
        Protected Overridable Function GetAllowSkin() As Boolean
            ' No skinned frame in the designer, for MDI children, for borderless forms, or for a
            ' form with neither control box nor caption text. That last case shows no title bar.
            ' The global SkinManager switch and an active Skin style are also required.
            If DesignMode Then Return False
            If Not MdiParent Is Nothing Then Return False
            If AllowFormSkin AndAlso Skins.SkinManager.AllowFormSkins Then
                If FormBorderStyle = FormBorderStyle.None Then Return False
                If Not ControlBox Then
                    If Text = "" OrElse Text Is Nothing Then Return False
                End If
                Return LookAndFeel.ActiveStyle = ActiveLookAndFeelStyle.Skin
            End If
            Return False
        End Function
        ''' <summary>
        ''' Informs the form that a new window handle has been created
        ''' </summary>
        ''' <param name="e">Contains the event data.</param>
        ''' <remarks><para>Because window handles are dynamically allocated, programms cannot depend on the value of a particular handle persisting from one Windows session to the next. Instead, handles should be obtained dynamically whenever they are needed.</para>
        '''<para>When the OnHandleCreated method is invoked, it indicates that the Handle property has been set. This is the first indication that a valid handle is available to the object. Until this method is called, the code cannot successfully access the control's handle, because it is not set.</para>
        '''</remarks>
        Protected Overrides Sub OnHandleCreated(ByVal e As System.EventArgs)
            ' The base runs first so the handle exists. The painter is then rechecked because
            ' border style, text or MDI parent may have changed since construction. Theme settings
            ' belong to a handle, so they are disabled again for every new one.
            MyBase.OnHandleCreated(e)
            UpdateSkinPainter()
            If FormPainter IsNot Nothing Then
                DevExpress.Utils.WXPaint.WXPPainter.Default.DisableWindowTheme(Me)
            End If
        End Sub

        ''' <summary>
        ''' Overridden to apply the skin styles to the form if applicable
        ''' </summary>
        Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
            Get
                ' Read each time the handle is created or recreated.
                Return GetCreateParams(MyBase.CreateParams)
            End Get
        End Property

        ''' <summary>
        ''' Applies the skin styles to the form's creation parameters.
        ''' </summary>
        ''' <param name="par">The <see cref="System.Windows.Forms.CreateParams"></see> used to create the form's handle</param>
        ''' <returns>The updated <see cref="System.Windows.Forms.CreateParams"></see> used to create the form's handle</returns>
        ''' <remarks>Override this method to change various params like style, extended style, etc.</remarks>
        Protected Overridable Function GetCreateParams(ByVal par As CreateParams) As CreateParams
            ' Skinned forms get the popup style and lose the raised window edge.
            If GetAllowSkin() Then
                If MdiParent Is Nothing Then
                    par.Style = par.Style Or WS_POPUP
                End If
                par.ExStyle = par.ExStyle And Not WS_EX_WINDOWEDGE
            Else
                ' Dropping the painter here means a handle created without the skinned styles is
                ' never paired with a live painter.
                UpdateSkinPainter()
            End If
            Return par
        End Function

        ''' <summary>
        ''' Resets the BackColor property to its default value.
        ''' </summary>
        Public Overrides Sub ResetBackColor()
            ' Color.Empty makes the getter fall back to DefaultAppearance.BackColor, which follows
            ' the skin.
            Me.BackColor = Color.Empty
        End Sub

        ''' <summary>
        ''' Gets or sets the background color of the form's client region. 
        ''' </summary>
        ''' <value>The color used for the background of the form's client region.</value>
        ''' <remarks>Use this property to access the background color of the form's client region. The color can either be a system default or a color specified by the application.
        ''' Note that accessing this property is identical to accessing the underlying
        ''' <see cref="XtraEditors.XtraForm.Appearance"></see>.BackColor property.</remarks>
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("Gets or sets the background color of the form's client region. ")> _
        Public Overrides Property BackColor() As Color
            Get
                Return GetColor(Appearance.BackColor, DefaultAppearance.BackColor)
            End Get
            Set(ByVal Value As Color)
                ' Assignments replayed while the designer loads the form are ignored. The colour
                ' is carried by the serialized Appearance content instead.
                If GetDesigner() IsNot Nothing AndAlso GetDesigner.Loading Then Return
                Appearance.BackColor = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns Nothing when the form is not sited, as at run time.
        ''' </summary>
        Private Function GetDesigner() As System.ComponentModel.Design.IDesignerHost
            If Site Is Nothing Then Return Nothing
            Return TryCast(Site.GetService(GetType(System.ComponentModel.Design.IDesignerHost)), System.ComponentModel.Design.IDesignerHost)
        End Function

        ''' <summary>
        ''' Resets the ForeColor property to its default value.
        ''' </summary>
        Public Overrides Sub ResetForeColor()
            Me.ForeColor = Color.Empty
        End Sub

        ''' <summary>
        ''' Gets or sets the foreground color of the form's client region. 
        ''' </summary>
        ''' <value>The color used for the form's client region foreground.</value>
        ''' <remarks>Use this property to access the foreground color  of the form's client region. The color can either be a system default or a color specified by the application.
        ''' Note that accessing this property is identical to accessing the underlying <see cref="XtraForm.Appearance"></see>.ForeColor property.</remarks>
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("Gets or sets the foreground color of the form's client region. ")> _
        Public Overrides Property ForeColor() As Color
            Get
                Return GetColor(Appearance.ForeColor, DefaultAppearance.ForeColor)
            End Get
            Set(ByVal Value As Color)
                Appearance.ForeColor = Value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the form's font. 
        ''' </summary>
        ''' <value>The form's font.</value>
        ''' <remarks>Use this property to get or set the font that is used to display text in the form.
        ''' Note that accessing this property is identical to accessing the underlying
        ''' <see cref="XtraEditors.XtraForm.Appearance"></see>.Font property.
        ''' </remarks>
        <Description("Gets or sets the form's font. "), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public Overrides Property Font() As Font
            Get
                Return Appearance.Font
            End Get
            Set(ByVal Value As Font)
                Appearance.Font = Value
            End Set
        End Property

        ''' <summary>
        ''' Color.Empty means "not set". Any other colour, including a system colour, is returned as
        ''' given.
        ''' </summary>
        Private Function GetColor(ByVal color As Color, ByVal defColor As Color) As Color
            If color = Color.Empty Then Return defColor
            Return color
        End Function
        ''' <summary>
        ''' Gets the default appearance used by the form
        ''' </summary>        
        ''' <remarks>Use this property to access the default control's appearance.</remarks>
        Protected ReadOnly Property DefaultAppearance() As Utils.AppearanceDefault
            Get
                ' Built lazily and cached until OnLookAndFeelStyleChanged clears it.
                If _defaultAppearance Is Nothing Then _defaultAppearance = CreateDefaultAppearance()
                Return _defaultAppearance
            End Get
        End Property

        ''' <summary>
        ''' Creates a default appearance used by the form based on the current skin
        ''' </summary>
        ''' <returns>A new instance of the <see cref="DevExpress.Utils.AppearanceDefault"></see> initialized using system parameters and the skin.</returns>
        Protected Overridable Function CreateDefaultAppearance() As Utils.AppearanceDefault
            ' System colours are the base values. With an active skin, the skin's form element
            ' overrides them. Without a skin, BackColor falls back to SystemColors.Control.
            Dim res As Utils.AppearanceDefault = New Utils.AppearanceDefault(SystemColors.ControlText, SystemColors.Control)
            If LookAndFeel IsNot Nothing AndAlso LookAndFeel.ActiveStyle = ActiveLookAndFeelStyle.Skin Then
                GetSkin().Apply(res)
            End If
            Return res
        End Function
        Private Function GetSkin() As Skins.SkinElement
            Return Skins.CommonSkins.GetSkin(LookAndFeel)(Skins.CommonSkins.SkinForm)
        End Function

        ''' <summary>
        '''   <para> Paints the form using the <see cref="XtraForm.FormPainter"></see> if the <see cref="XtraForm.FormPainter"></see> is specified and the corresponding OnPaint method if the painter is null.
        '''  </para>
        ''' </summary>
        ''' <param name="e">   <para>A <see cref="PaintEventArgs"></see> that contains the event data. </para>
        ''' </param>
        ''' <remarks>   <para>Use this method to specify how the form should be painted.
        '''      </para>
        ''' </remarks>
        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            ' When the painter draws, MyBase.OnPaint is skipped, so handlers of the Paint event do
            ' not run.
            If FormPainter IsNot Nothing AndAlso FormPainter.RequirePaint Then
                FormPainter.Draw(e)
                Return
            End If
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>
        '''   Paints the form's background using the <see cref="XtraForm.FormPainter"></see> if the <see cref="XtraForm.FormPainter"></see> is specified and the corresponding OnPaintBackground method if the painter is null.
        '''  
        ''' </summary>
        ''' <param name="e">   <para>A <see cref="PaintEventArgs"></see> that contains the event data. </para>
        ''' </param>
        ''' <remarks>  <para>Use this method to specify how the form background should be painted.
        '''       </para>
        ''' </remarks>
        Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
            ' Likewise, the base background painting is skipped whenever the painter draws the
            ' background.
            If FormPainter IsNot Nothing AndAlso FormPainter.RequirePaintBackground Then
                FormPainter.DrawBackground(e)
                Return
            End If
            MyBase.OnPaintBackground(e)
        End Sub
        ''' <summary>
        ''' Reads the non-public ContainerControl field "focusedControl" by reflection. The result
        ''' may be Nothing, and every caller must allow for that.
        ''' </summary>
        Private Shared Function GetFocusedControlAccessor() As System.Reflection.FieldInfo
            Try
                Return GetType(ContainerControl).GetField("focusedControl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Catch
                Return Nothing
            End Try
        End Function
        ''' <summary>
        ''' Does nothing when no parent is remembered, so both Dispose and RememberMdiParent can
        ''' call it.
        ''' </summary>
        Private Sub UnsubscribeRememberedMdiParent()
            If rememberedMdiParent Is Nothing Then Return

            RemoveHandler rememberedMdiParent.MdiChildActivate, AddressOf rememberedMdiParent_MdiChildActivate
            rememberedMdiParent = Nothing
        End Sub
        Private Sub RememberMdiParent()
            ' Re-subscribes only when MdiParent actually changed, so the handler is never attached
            ' twice to one parent.
            If Object.ReferenceEquals(rememberedMdiParent, MyBase.MdiParent) Then Return
            UnsubscribeRememberedMdiParent()
            rememberedMdiParent = MyBase.MdiParent
            If rememberedMdiParent IsNot Nothing Then
                AddHandler rememberedMdiParent.MdiChildActivate, AddressOf rememberedMdiParent_MdiChildActivate
            End If
        End Sub
        ''' <summary>
        ''' This is the only place the MDI parent subscription is established.
        ''' </summary>
        Protected Overrides Sub OnStyleChanged(ByVal e As System.EventArgs)
            MyBase.OnStyleChanged(e)
            RememberMdiParent()
        End Sub
        ''' <summary>
        ''' Acts only on the active MDI child whose ActiveControl is set but whose internal
        ''' focused-control field is empty. A zero-size temporary child is selected first and then
        ''' the intended control again, so focus really moves into it. If the field could not be
        ''' found, the check is skipped and the step always runs.
        ''' </summary>
        Private Sub Process21804Workaround(ByVal sender As Object, ByVal e As System.EventArgs)
            If rememberedMdiParent Is Nothing Then Return
            If Not Object.ReferenceEquals(Me, rememberedMdiParent.ActiveMdiChild) Then Return

            Dim focusedControl As System.Windows.Forms.Control = MyBase.ActiveControl
            If focusedControl Is Nothing Then Return
            If focusedControlAccessor IsNot Nothing AndAlso focusedControlAccessor.GetValue(Me) IsNot Nothing Then Return

            ' The temporary control must be parented and shown to be selectable. Zero bounds keep
            ' it invisible, and End Using disposes it.
            Using fix As System.Windows.Forms.Control = New System.Windows.Forms.UserControl
                fix.Bounds = System.Drawing.Rectangle.Empty
                fix.Parent = Me

                fix.Show()
                fix.Select()
                focusedControl.Select()
            End Using
        End Sub
        ''' <summary>
        ''' The event fires for every child of the parent, hence the active-child test. BeginInvoke
        ''' defers the work until activation has finished.
        ''' </summary>
        Protected Sub rememberedMdiParent_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If rememberedMdiParent Is Nothing Then Return
            If Not Object.ReferenceEquals(Me, rememberedMdiParent.ActiveMdiChild) Then Return
            BeginInvoke(New EventHandler(AddressOf Process21804Workaround), sender, e)
        End Sub
        ''' <summary>
        ''' Looked up once for all instances.
        ''' </summary>
        Private Shared focusedControlAccessor As System.Reflection.FieldInfo = GetFocusedControlAccessor()


        ''' <summary>
        ''' Nothing whenever skinning is not allowed. WndProc, OnPaint and OnPaintBackground test
        ''' for that.
        ''' </summary>
        Private painter As Skins.XtraForm.FormPainter = Nothing
        Private _defaultAppearance As Utils.AppearanceDefault = Nothing
        Private rememberedMdiParent As System.Windows.Forms.Form = Nothing
        Private _allowFormSkin As Boolean = True
        Private _helper As ControlHelper
    End Class
End Namespace
