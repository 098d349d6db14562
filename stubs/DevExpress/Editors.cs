// Stands in for DevExpress (DevExpress.XtraEditors editors, .Repository, .Controls, .Mask): each editor is
// a control holding the WinForms control that does its work (TextBox, CheckBox, DateTimePicker, ComboBox,
// PictureBox, ProgressBar); its Properties (a repository item) keep the settings and are applied where
// WinForms can show them. A grid column's repository item edits its cells with the same editors.
using System;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Mask;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors.Mask
{
    public enum MaskType { None, DateTime, DateTimeAdvancingCaret, Numeric, RegEx, Regular, Simple, Custom }
    public enum AutoCompleteType { Default, None, Strong, Optimistic }

    public class MaskProperties
    {
        public MaskType MaskType { get; set; }
        public string EditMask { get; set; } = "";
        public bool BeepOnError { get; set; }
        public bool UseMaskAsDisplayFormat { get; set; }
        public bool SaveLiteral { get; set; } = true;
        public bool IgnoreMaskBlank { get; set; } = true;
        public bool ShowPlaceHolders { get; set; } = true;
        public char PlaceHolder { get; set; } = '_';
        public AutoCompleteType AutoComplete { get; set; }
        public CultureInfo Culture { get; set; }
    }
}

namespace DevExpress.XtraEditors.Controls
{
    public class ChangingEventArgs : CancelEventArgs
    {
        public ChangingEventArgs(object oldValue, object newValue) { OldValue = oldValue; NewValue = newValue; }
        public object OldValue { get; }
        public object NewValue { get; set; }
    }
    public delegate void ChangingEventHandler(object sender, ChangingEventArgs e);
    public enum ButtonPredefines { Close, Right, Left, Up, Down, OK, Plus, Minus, Undo, Redo, Ellipsis, Combo, Delete, Search, Clear, DropDown, SpinUp, SpinDown, SpinLeft, SpinRight, Glyph }
    public enum CheckStyles { Standard, Radio, UserDefined, Style1, Style2, Style3, Style4, Style5, Style6, Style7, Style8, Style9, Style10, Style11, Style12, Style13, Style14, Style15, Style16 }
    public enum PopupBorderStyles { Default, Simple, Flat, Style3D, NoBorder, Office2003, Standard, UltraFlat }
    public enum TextEditStyles { Standard, HideTextEditor, DisableTextEditor }
    public enum ProgressViewStyle { Solid, Broken }
    public enum ShowDropDown { Never, SingleClick, DoubleClick }
    public enum StyleIndeterminate { Unchecked, Grayed, Inactive }
    public enum PictureStoreMode { Default, Image, ByteArray }
    public enum PictureSizeMode { Clip, Stretch, Zoom, Squeeze, StretchHorizontal, StretchVertical }
    public enum FilterButtonShowMode { Default, SmartTag, Button }
    public enum PopupCloseMode { Normal, Cancel, Immediate, ButtonClick, CloseUpKey }

    public class EditorButton
    {
        public EditorButton() { }
        public EditorButton(ButtonPredefines kind) { Kind = kind; }
        public EditorButton(ButtonPredefines kind, string caption, int width, bool enabled, bool visible, bool isLeft, ImageLocation imageLocation,
            Image image, KeyShortcut shortcut, AppearanceObject appearance, string toolTip, object tag, object superTip, bool enableImageTransparency)
        {
            Kind = kind; Caption = caption; Width = width; Enabled = enabled; Visible = visible; IsLeft = isLeft;
            ImageLocation = imageLocation; Image = image; Shortcut = shortcut; ToolTip = toolTip; Tag = tag;
            if (appearance != null) Appearance = appearance;
        }
        public ButtonPredefines Kind { get; set; } = ButtonPredefines.Ellipsis;
        public string Caption { get; set; } = "";
        public int Width { get; set; } = -1;
        public bool Enabled { get; set; } = true;
        public bool Visible { get; set; } = true;
        public bool IsLeft { get; set; }
        public ImageLocation ImageLocation { get; set; }
        public Image Image { get; set; }
        public KeyShortcut Shortcut { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public string ToolTip { get; set; }
        public object Tag { get; set; }
    }

    public class LookUpColumnInfo
    {
        public LookUpColumnInfo() { }
        public LookUpColumnInfo(string fieldName) { FieldName = fieldName; }
        public LookUpColumnInfo(string fieldName, string caption) : this(fieldName) { Caption = caption; }
        public LookUpColumnInfo(string fieldName, int width) : this(fieldName) { Width = width; }
        public LookUpColumnInfo(string fieldName, string caption, int width) : this(fieldName, caption) { Width = width; }
        public LookUpColumnInfo(string fieldName, int width, string caption) : this(fieldName, caption) { Width = width; }
        public LookUpColumnInfo(string fieldName, string caption, int width, FormatType formatType, string formatString, bool visible, HorzAlignment alignment)
            : this(fieldName, caption, width) { FormatType = formatType; FormatString = formatString; Visible = visible; Alignment = alignment; }
        public LookUpColumnInfo(string fieldName, string caption, int width, FormatType formatType, string formatString, bool visible, HorzAlignment alignment, Data.ColumnSortOrder sortOrder)
            : this(fieldName, caption, width, formatType, formatString, visible, alignment) { SortOrder = sortOrder; }
        public LookUpColumnInfo(string fieldName, string caption, int width, FormatType formatType, string formatString, bool visible, HorzAlignment alignment, Data.ColumnSortOrder sortOrder, DefaultBoolean allowSort)
            : this(fieldName, caption, width, formatType, formatString, visible, alignment, sortOrder) { }
        public string FieldName { get; set; } = "";
        public string Caption { get; set; } = "";
        public int Width { get; set; } = 20;
        public FormatType FormatType { get; set; }
        public string FormatString { get; set; } = "";
        public bool Visible { get; set; } = true;
        public HorzAlignment Alignment { get; set; }
        public Data.ColumnSortOrder SortOrder { get; set; }
    }

    public class ImageComboBoxItem
    {
        public ImageComboBoxItem() { }
        public ImageComboBoxItem(object value) { Value = value; Description = Convert.ToString(value); }
        public ImageComboBoxItem(string description, object value) { Description = description; Value = value; }
        public ImageComboBoxItem(string description, object value, int imageIndex) : this(description, value) { ImageIndex = imageIndex; }
        public string Description { get; set; } = "";
        public object Value { get; set; }
        public int ImageIndex { get; set; } = -1;
        public override string ToString() => Description;
    }

    public class RadioGroupItem
    {
        public RadioGroupItem() { }
        public RadioGroupItem(object value, string description) { Value = value; Description = description; }
        public RadioGroupItem(object value, string description, bool enabled) : this(value, description) { Enabled = enabled; }
        public object Value { get; set; }
        public string Description { get; set; } = "";
        public bool Enabled { get; set; } = true;
    }

    public class ComboBoxItemCollection : DxCollection<object>
    {
        internal Action Changed;
        public void BeginUpdate() { }
        public void EndUpdate() { }
        protected override void InsertItem(int index, object item) { base.InsertItem(index, item); Changed?.Invoke(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); Changed?.Invoke(); }
        protected override void ClearItems() { base.ClearItems(); Changed?.Invoke(); }
        protected override void SetItem(int index, object item) { base.SetItem(index, item); Changed?.Invoke(); }
    }

    public class ClosedEventArgs : EventArgs
    {
        public ClosedEventArgs(PopupCloseMode closeMode) { CloseMode = closeMode; }
        public PopupCloseMode CloseMode { get; }
    }
    public delegate void ClosedEventHandler(object sender, ClosedEventArgs e);
}

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItem : Component, ISupportInitialize
    {
        public void BeginInit() { }
        // the settings made between BeginInit and EndInit reach the editor, as its own EndInit does
        public void EndInit() => Change();
        internal event Action Changed;
        internal void Change() => Changed?.Invoke();
        public RepositoryItem()
        {
            foreach (var a in new[] { Appearance, AppearanceDisabled, AppearanceFocused, AppearanceReadOnly }) a.Changed += (s, e) => Change();
        }
        bool readOnly;
        public string Name { get; set; } = "";
        public object Tag { get; set; }
        public bool AutoHeight { get; set; } = true;
        public string AccessibleName { get; set; }
        public bool ReadOnly { get => readOnly; set { readOnly = value; Change(); } }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDisabled { get; } = new AppearanceObject();
        public AppearanceObject AppearanceFocused { get; } = new AppearanceObject();
        public AppearanceObject AppearanceReadOnly { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public BorderStyles BorderStyle { get; set; } = BorderStyles.Default;
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public FormatInfo EditFormat { get; } = new FormatInfo();
        public bool AllowFocused { get; set; } = true;
        public bool ValidateOnEnterKey { get; set; }
        bool enabled = true;
        public bool Enabled { get => enabled; set { enabled = value; Change(); } }

        public event EventHandler EditValueChanged, Enter, Leave, Click;
        public event KeyEventHandler KeyDown;
        public event KeyPressEventHandler KeyPress;
        internal void OnEditValueChanged(object s, EventArgs e) => EditValueChanged?.Invoke(s, e);
        internal void OnEnter(object s, EventArgs e) => Enter?.Invoke(s, e);
        internal void OnLeave(object s, EventArgs e) => Leave?.Invoke(s, e);
        internal void OnClick(object s, EventArgs e) => Click?.Invoke(s, e);
        internal void OnKeyDown(object s, KeyEventArgs e) => KeyDown?.Invoke(s, e);
        internal void OnKeyPress(object s, KeyPressEventArgs e) => KeyPress?.Invoke(s, e);

        // The editor that edits a grid cell with this item, and the text a cell shows for a value.
        internal virtual Type EditorType => typeof(TextEdit);
        internal virtual string DisplayText(object value)
        {
            if (value == null || value is DBNull) return "";
            var f = DisplayFormat.FormatString;
            return string.IsNullOrEmpty(f) ? Convert.ToString(value) : value is IFormattable v ? v.ToString(f.StartsWith("{") ? f.Trim('{', '}').Split(':').Last() : f, null) : Convert.ToString(value);
        }
    }

    public class RepositoryItemTextEdit : RepositoryItem
    {
        int maxLength; CharacterCasing casing;
        public MaskProperties Mask { get; } = new MaskProperties();
        public int MaxLength { get => maxLength; set { maxLength = value; Change(); } }
        public CharacterCasing CharacterCasing { get => casing; set { casing = value; Change(); } }
        public string NullText { get; set; } = "";
        public DefaultBoolean AllowNullInput { get; set; } = DefaultBoolean.Default;
        public char PasswordChar { get; set; }
        public bool HideSelection { get; set; } = true;
        public bool AutoComplete { get; set; } = true;
        public string NullValuePrompt { get; set; } = "";
    }

    public class RepositoryItemMemoEdit : RepositoryItemTextEdit
    {
        public bool AcceptsReturn { get; set; } = true;
        public bool AcceptsTab { get; set; }
        public ScrollBars ScrollBars { get; set; } = ScrollBars.Vertical;
        public bool WordWrap { get; set; } = true;
        internal override Type EditorType => typeof(MemoEdit);
    }

    public class RepositoryItemButtonEdit : RepositoryItemTextEdit
    {
        public DxCollection<EditorButton> Buttons { get; } = new DxCollection<EditorButton>();
        public BorderStyles ButtonsStyle { get; set; } = BorderStyles.Default;
        public TextEditStyles TextEditStyle { get; set; }
    }

    public class RepositoryItemPopupBase : RepositoryItemButtonEdit
    {
        public KeyShortcut CloseUpKey { get; set; }
        public AppearanceObject AppearanceDropDown { get; } = new AppearanceObject();
        public PopupBorderStyles PopupBorderStyle { get; set; }
        public bool ShowPopupCloseButton { get; set; } = true;
        public bool AllowDropDownWhenReadOnly { get; set; }
        public ShowDropDown ShowDropDown { get; set; } = ShowDropDown.SingleClick;
        public bool ShowPopupShadow { get; set; } = true;
        public event ClosedEventHandler Closed;
        internal void OnClosed(object s) => Closed?.Invoke(s, new ClosedEventArgs(PopupCloseMode.Normal));
    }

    public class RepositoryItemComboBox : RepositoryItemPopupBase
    {
        public RepositoryItemComboBox() { Items.Changed = Change; }
        public ComboBoxItemCollection Items { get; } = new ComboBoxItemCollection();
        public bool Sorted { get; set; }
        public int DropDownRows { get; set; } = 7;
        internal override Type EditorType => typeof(ComboBoxEdit);
    }

    public class RepositoryItemImageComboBox : RepositoryItemComboBox
    {
        public object SmallImages { get; set; }
        public object LargeImages { get; set; }
        internal override Type EditorType => typeof(ImageComboBoxEdit);
        internal override string DisplayText(object value)
        {
            var i = Items.OfType<ImageComboBoxItem>().FirstOrDefault(x => Equals(x.Value, value) || Convert.ToString(x.Value) == Convert.ToString(value));
            return i != null ? i.Description : base.DisplayText(value);
        }
    }

    public class RepositoryItemLookUpEditBase : RepositoryItemComboBox
    {
        object source; string display = "", valueMember = "";
        public object DataSource { get => source; set { source = value; Change(); } }
        public string DisplayMember { get => display; set { display = value ?? ""; Change(); } }
        public string ValueMember { get => valueMember; set { valueMember = value ?? ""; Change(); } }
        public bool CaseSensitiveSearch { get; set; }
        public bool HotTrackItems { get; set; } = true;
        internal IList List => source == null ? null : ListBindingHelper.GetList(source, "") as IList;
        internal object Field(object row, string member) =>
            row == null || member == "" ? row : ListBindingHelper.GetListItemProperties(List).Find(member, true)?.GetValue(row);
        public object GetDataSourceRowByKeyValue(object keyValue) =>
            List?.Cast<object>().FirstOrDefault(r => Equals(Field(r, valueMember), keyValue) || Convert.ToString(Field(r, valueMember)) == Convert.ToString(keyValue));
        public object GetDisplayValueByKeyValue(object keyValue) => Field(GetDataSourceRowByKeyValue(keyValue), display);
        internal override string DisplayText(object value)
        {
            var row = value == null || value is DBNull ? null : GetDataSourceRowByKeyValue(value);
            return row != null ? Convert.ToString(Field(row, display)) : base.DisplayText(value);
        }
    }

    public class RepositoryItemLookUpEdit : RepositoryItemLookUpEditBase
    {
        public DxCollection<LookUpColumnInfo> Columns { get; } = new DxCollection<LookUpColumnInfo>();
        public AppearanceObject AppearanceDropDownHeader { get; } = new AppearanceObject();
        public bool ShowHeader { get; set; } = true;
        public bool ShowFooter { get; set; } = true;
        public int SortColumnIndex { get; set; }
        public int DropDownRows { get; set; } = 7;
        public int PopupWidth { get; set; }
        public bool ShowLines { get; set; } = true;
        internal override Type EditorType => typeof(LookUpEdit);
    }

    public class RepositoryItemDateEdit : RepositoryItemPopupBase
    {
        RepositoryItemTimeEdit time;
        public RepositoryItemTimeEdit VistaTimeProperties => time ?? (time = new RepositoryItemTimeEdit());
        public DateTime MinValue { get; set; } = DateTime.MinValue;
        public DateTime MaxValue { get; set; } = DateTime.MaxValue;
        // the calendar's header in the drop-down (the plain calendar draws its own)
        public AppearanceObject AppearanceDropDownHeader { get; } = new AppearanceObject();
        internal override Type EditorType => typeof(DateEdit);
    }

    public class RepositoryItemTimeEdit : RepositoryItemDateEdit
    {
        internal override Type EditorType => typeof(TimeEdit);
    }

    public class RepositoryItemCalcEdit : RepositoryItemPopupBase
    {
        public bool ShowCloseButton { get; set; }
        public int Precision { get; set; } = 6;
        internal override Type EditorType => typeof(CalcEdit);
    }

    public class RepositoryItemImageEdit : RepositoryItemPopupBase
    {
        public PictureSizeMode SizeMode { get; set; }
    }

    public class RepositoryItemColorEdit : RepositoryItemPopupBase
    {
        public bool ShowWebColors { get; set; } = true;
        public bool ShowSystemColors { get; set; } = true;
        public bool ShowColorDialog { get; set; } = true;
    }
    public class RepositoryItemColorPickEdit : RepositoryItemColorEdit { }
    public class RepositoryItemMemoExEdit : RepositoryItemPopupBase { public bool ShowIcon { get; set; } = true; }

    public class RepositoryItemCheckEdit : RepositoryItem
    {
        public string Caption { get; set; } = "";
        public CheckStyles CheckStyle { get; set; }
        public object ValueChecked { get; set; } = true;
        public object ValueUnchecked { get; set; } = false;
        public object ValueGrayed { get; set; }
        public StyleIndeterminate NullStyle { get; set; }
        public HorzAlignment GlyphAlignment { get; set; }
        public event EventHandler CheckedChanged;
        internal void OnCheckedChanged(object s, EventArgs e) => CheckedChanged?.Invoke(s, e);
        internal override Type EditorType => typeof(CheckEdit);
        // a check cell's text is its state, as the callers compare it ("Checked")
        internal override string DisplayText(object value) => Equals(value, ValueChecked) ? "Checked" : Equals(value, ValueUnchecked) ? "Unchecked" : "";
    }

    public class RepositoryItemPictureEdit : RepositoryItem
    {
        public PictureSizeMode SizeMode { get; set; }
        public PictureStoreMode PictureStoreMode { get; set; }
        public bool ShowMenu { get; set; } = true;
    }

    public class RepositoryItemProgressBar : RepositoryItem
    {
        public Color StartColor { get; set; }
        public Color EndColor { get; set; }
        public ProgressViewStyle ProgressViewStyle { get; set; }
        public int Minimum { get; set; }
        public int Maximum { get; set; } = 100;
        public int Step { get; set; } = 10;
    }

    public class RepositoryItemRadioGroup : RepositoryItem
    {
        public RepositoryItemRadioGroup() { Items.Added = i => Change(); }
        public DxCollection<RadioGroupItem> Items { get; } = new DxCollection<RadioGroupItem>();
        public int Columns { get; set; }
    }

    public class RepositoryItemCollection : DxCollection<RepositoryItem> { }
}

namespace DevExpress.XtraEditors
{
    // An editor: the WinForms control inside does the editing; the editor raises that control's events as
    // its own (and as its repository item's where it edits a grid cell) and keeps EditValue.
    public class BaseEdit : Control, ISupportInitialize, IDataGridViewEditingControl
    {
        internal readonly Control Inner;
        RepositoryItem props, item;
        object value;
        bool forward, setting;

        internal BaseEdit(Control inner, RepositoryItem properties)
        {
            Inner = inner; props = properties;
            inner.Dock = DockStyle.Fill;
            Controls.Add(inner);
            Size = new Size(100, 20);
            inner.KeyDown += (s, e) => OnKeyDown(e);
            inner.KeyPress += (s, e) => OnKeyPress(e);
            inner.KeyUp += (s, e) => OnKeyUp(e);
            inner.PreviewKeyDown += (s, e) => OnPreviewKeyDown(e);
            inner.Click += (s, e) => OnClick(e);
            inner.DoubleClick += (s, e) => OnDoubleClick(e);
            inner.MouseDown += (s, e) => OnMouseDown(e);
            inner.MouseUp += (s, e) => OnMouseUp(e);
            inner.TextChanged += (s, e) => OnTextChanged(e);
            inner.GotFocus += (s, e) => { forward = true; OnGotFocus(e); forward = false; };
            inner.LostFocus += (s, e) => OnLostFocus(e);
            props.Changed += Apply;
        }

        public RepositoryItem Properties => props;
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public object MenuManager { get; set; }
        public string ToolTip { get; set; }
        public ToolTipIconType ToolTipIconType { get; set; }
        public bool EnterMoveNextControl { get; set; }
        public BorderStyles BorderStyle { get; set; } = BorderStyles.Default;
        public override string Text { get => Inner.Text; set => Inner.Text = value; }
        public new bool Focused => Inner.Focused || base.Focused;
        public bool IsModified { get; set; }
        public void BeginInit() { }
        public void EndInit() => Apply();

        public event EventHandler EditValueChanged;
        public event ChangingEventHandler EditValueChanging;

        // set from a screen's background work (Util.AsyncManager), the value goes to the editor's own thread
        public object EditValue
        {
            get => value;
            set { if (InvokeRequired && IsHandleCreated) { Invoke(new Action(() => EditValue = value)); return; } if (setting) return; setting = true; try { Show(value); } finally { setting = false; } Changed(value); }
        }

        // Shows a value in the inner control (the editor kinds say how).
        internal virtual void Show(object v) => Inner.Text = props.DisplayText(v);

        // The inner control's value has changed: it becomes EditValue.
        internal void Changed(object v)
        {
            if (Equals(v, value)) return;
            var e = new ChangingEventArgs(value, v);
            EditValueChanging?.Invoke(this, e);
            value = v; IsModified = true;
            EditValueChanged?.Invoke(this, EventArgs.Empty);
            item?.OnEditValueChanged(this, EventArgs.Empty);
            if (EditingControlDataGridView != null) { EditingControlValueChanged = true; EditingControlDataGridView.NotifyCurrentCellDirty(true); }
        }
        internal void Typed(object v) { if (!setting) { setting = true; try { Changed(v); } finally { setting = false; } } }

        // Puts the settings on the inner control.
        internal virtual void Apply()
        {
            var a = props.Appearance;
            if (a.Options.UseFont && a.Font != null) Inner.Font = a.Font;
            if (a.Options.UseForeColor && !a.ForeColor.IsEmpty) Inner.ForeColor = a.ForeColor;
            if (a.Options.UseBackColor && !a.BackColor.IsEmpty) try { Inner.BackColor = a.BackColor; } catch (ArgumentException) { }
            Inner.Enabled = props.Enabled && Enabled;
        }

        protected override void OnGotFocus(EventArgs e) { if (forward) base.OnGotFocus(e); else Inner.Focus(); }
        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e); item?.OnKeyDown(this, e);
            if (!e.Handled && EnterMoveNextControl && e.KeyCode == Keys.Enter && EditingControlDataGridView == null)
                Parent?.SelectNextControl(this, !e.Shift, true, true, true);
        }
        protected override void OnKeyPress(KeyPressEventArgs e) { base.OnKeyPress(e); item?.OnKeyPress(this, e); }
        protected override void OnClick(EventArgs e) { base.OnClick(e); item?.OnClick(this, e); }
        protected override void OnEnter(EventArgs e) { base.OnEnter(e); item?.OnEnter(this, e); }
        protected override void OnLeave(EventArgs e) { base.OnLeave(e); item?.OnLeave(this, e); }
        protected override void OnEnabledChanged(EventArgs e) { base.OnEnabledChanged(e); Inner.Enabled = Enabled && props.Enabled; }

        // Editing a grid cell: takes the column's repository item settings.
        internal void Attach(RepositoryItem source)
        {
            item = source;
            foreach (var p in source.GetType().GetProperties().Where(p => p.CanRead && p.CanWrite))
            {
                var q = props.GetType().GetProperty(p.Name);
                if (q != null && q.DeclaringType == p.DeclaringType) q.SetValue(props, p.GetValue(source));
            }
            if (source is RepositoryItemComboBox c) foreach (var i in c.Items) ((RepositoryItemComboBox)props).Items.Add(i);
            if (source is RepositoryItemLookUpEdit l) foreach (var i in l.Columns) ((RepositoryItemLookUpEdit)props).Columns.Add(i);
            props.Appearance.Assign(source.Appearance);
            props.DisplayFormat.FormatString = source.DisplayFormat.FormatString;
            Apply();
        }

        public DataGridView EditingControlDataGridView { get; set; }
        public int EditingControlRowIndex { get; set; }
        public bool EditingControlValueChanged { get; set; }
        public object EditingControlFormattedValue { get => Text; set { } }
        public Cursor EditingPanelCursor => Cursors.Default;
        public bool RepositionEditingControlOnValueChange => false;
        public void ApplyCellStyleToEditingControl(DataGridViewCellStyle style) { if (!props.Appearance.Options.UseFont) Inner.Font = style.Font; }
        public bool EditingControlWantsInputKey(Keys key, bool dataGridViewWantsInputKey)
        {
            var k = key & Keys.KeyCode;
            return k == Keys.Left || k == Keys.Right || k == Keys.Home || k == Keys.End || k == Keys.Delete || k == Keys.Back || !dataGridViewWantsInputKey;
        }
        public object GetEditingControlFormattedValue(DataGridViewDataErrorContexts context) => Text;
        public void PrepareEditingControlForEdit(bool selectAll) { Inner.Focus(); if (selectAll && Inner is TextBoxBase t) t.SelectAll(); }
    }

    public class TextEdit : BaseEdit
    {
        public TextEdit() : this(new TextBox { BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle }, new RepositoryItemTextEdit()) { }
        internal TextEdit(Control inner, RepositoryItem p) : base(inner, p) { if (inner is TextBox || inner is ComboBox) inner.TextChanged += (s, e) => Typed(Parse(inner.Text)); }
        internal TextBox Box => Inner as TextBox;
        public new RepositoryItemTextEdit Properties => (RepositoryItemTextEdit)base.Properties;
        public void SelectAll() => Box?.SelectAll();
        public int SelectionStart { get => Box?.SelectionStart ?? 0; set { if (Box != null) Box.SelectionStart = value; } }
        public int SelectionLength { get => Box?.SelectionLength ?? 0; set { if (Box != null) Box.SelectionLength = value; } }
        public string SelectedText { get => Box?.SelectedText ?? ""; set { if (Box != null) Box.SelectedText = value; } }

        // Text typed becomes a number or a date where the mask says so.
        internal virtual object Parse(string text)
        {
            var t = Properties.Mask.MaskType;
            if (t == MaskType.Numeric) return decimal.TryParse(text, out var d) ? (object)d : text == "" ? null : text;
            if (t == MaskType.DateTime || t == MaskType.DateTimeAdvancingCaret) return DateTime.TryParse(text, out var dt) ? (object)dt : text == "" ? null : text;
            return text;
        }
        internal override void Apply()
        {
            base.Apply();
            if (Box == null) return;
            Box.MaxLength = Properties.MaxLength > 0 ? Properties.MaxLength : 32767;
            Box.CharacterCasing = Properties.CharacterCasing;
            Box.ReadOnly = Properties.ReadOnly;
            if (Properties.PasswordChar != '\0') Box.PasswordChar = Properties.PasswordChar;
        }
    }

    public class MemoEdit : TextEdit
    {
        public MemoEdit() : base(new TextBox { Multiline = true, ScrollBars = ScrollBars.Vertical, BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle }, new RepositoryItemMemoEdit()) { }
        public new RepositoryItemMemoEdit Properties => (RepositoryItemMemoEdit)base.Properties;
        internal override void Apply()
        {
            base.Apply();
            Box.AcceptsReturn = Properties.AcceptsReturn; Box.AcceptsTab = Properties.AcceptsTab;
            Box.ScrollBars = Properties.ScrollBars; Box.WordWrap = Properties.WordWrap;
        }
    }

    public class ButtonEdit : TextEdit
    {
        public ButtonEdit() : base(new TextBox(), new RepositoryItemButtonEdit()) { }
        internal ButtonEdit(Control inner, RepositoryItem p) : base(inner, p) { }
        public new RepositoryItemButtonEdit Properties => (RepositoryItemButtonEdit)base.Properties;
    }

    public class CalcEdit : ButtonEdit
    {
        public CalcEdit() : base(new TextBox { TextAlign = HorizontalAlignment.Right }, new RepositoryItemCalcEdit()) { }
        public new RepositoryItemCalcEdit Properties => (RepositoryItemCalcEdit)base.Properties;
        public decimal Value { get => EditValue == null || EditValue is DBNull ? 0 : Convert.ToDecimal(EditValue); set => EditValue = value; }
        internal override object Parse(string text) => decimal.TryParse(text, out var d) ? (object)d : text == "" ? null : EditValue;
    }

    public class CheckEdit : BaseEdit
    {
        readonly CheckBox box;
        public CheckEdit() : this(new CheckBox { AutoCheck = true }) { }
        CheckEdit(CheckBox b) : base(b, new RepositoryItemCheckEdit())
        {
            box = b;
            b.CheckStateChanged += (s, e) => { Typed(State()); CheckStateChanged?.Invoke(this, e); };
            b.CheckedChanged += (s, e) => { Typed(State()); CheckedChanged?.Invoke(this, e); ((RepositoryItemCheckEdit)Item)?.OnCheckedChanged(this, e); };
        }
        RepositoryItem Item => EditingControlDataGridView == null ? null : (EditingControlDataGridView.CurrentCell?.OwningColumn?.Tag as XtraGrid.Columns.GridColumn)?.ColumnEdit;
        public new RepositoryItemCheckEdit Properties => (RepositoryItemCheckEdit)base.Properties;
        object State() => box.CheckState == CheckState.Indeterminate ? Properties.ValueGrayed : box.Checked ? Properties.ValueChecked : Properties.ValueUnchecked;
        public event EventHandler CheckedChanged, CheckStateChanged;
        public bool Checked { get => box.Checked; set => box.Checked = value; }
        public CheckState CheckState { get => box.CheckState; set => box.CheckState = value; }
        public override string Text { get => Properties.Caption; set { Properties.Caption = value; box.Text = value; } }
        internal override void Show(object v) =>
            box.CheckState = Equals(v, Properties.ValueChecked) || v is bool b && b ? CheckState.Checked
                : v == null || v is DBNull || Equals(v, Properties.ValueGrayed) && !Equals(v, Properties.ValueUnchecked) ? (Properties.NullStyle == StyleIndeterminate.Unchecked ? CheckState.Unchecked : CheckState.Indeterminate) : CheckState.Unchecked;
        internal override void Apply()
        {
            base.Apply();
            box.Text = Properties.Caption; box.AutoCheck = !Properties.ReadOnly;
            box.Appearance = Properties.CheckStyle == CheckStyles.Standard || Properties.CheckStyle == CheckStyles.Radio ? System.Windows.Forms.Appearance.Normal : box.Appearance;
        }
    }

    public class DateEdit : ButtonEdit
    {
        readonly DateTimePicker picker;
        public DateEdit() : this(new DateTimePicker { Format = DateTimePickerFormat.Short, ShowCheckBox = false }, new RepositoryItemDateEdit()) { }
        internal DateEdit(DateTimePicker p, RepositoryItem r) : base(p, r)
        {
            picker = p;
            p.ValueChanged += (s, e) => { if (!empty) Typed(Value(p.Value)); };
            p.KeyDown += (s, e) => { if (e.KeyCode == Keys.Delete && Properties.AllowNullInput != DefaultBoolean.False) EditValue = null; };
        }
        bool empty;
        internal virtual object Value(DateTime d) => d.Date;
        public new RepositoryItemDateEdit Properties => (RepositoryItemDateEdit)base.Properties;
        public DateTime DateTime { get => EditValue is DateTime d ? d : DateTime.MinValue; set => EditValue = value; }
        public override string Text
        {
            // a picker that was never shown (its panel hidden) has no text of its own: its value, formatted
            get => empty ? "" : picker.IsHandleCreated ? picker.Text : picker.Value.ToString(picker.CustomFormat, CultureInfo.CurrentCulture);
            set { if (string.IsNullOrEmpty(value)) EditValue = null; else if (DateTime.TryParse(value, out var d)) EditValue = d; }
        }
        internal override void Show(object v)
        {
            var has = v is DateTime || v != null && !(v is DBNull) && DateTime.TryParse(Convert.ToString(v), out _);
            empty = !has;
            if (has) picker.Value = Clamp(v is DateTime d ? d : DateTime.Parse(Convert.ToString(v)));
            Format();
        }
        // a time alone (a DateTime of year 1) keeps its time of day
        static DateTime Clamp(DateTime d) => d < DateTimePicker.MinimumDateTime ? DateTimePicker.MinimumDateTime.Date + d.TimeOfDay : d > DateTimePicker.MaximumDateTime ? DateTimePicker.MaximumDateTime : d;
        void Format()
        {
            var f = Properties.Mask.EditMask != "" && Properties.Mask.EditMask.Length > 1 ? Properties.Mask.EditMask : Properties.DisplayFormat.FormatString;
            picker.Format = DateTimePickerFormat.Custom;
            picker.CustomFormat = empty ? " " : f == "" || f.Length == 1 ? DefaultFormat : f;
        }
        internal virtual string DefaultFormat => CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern;
        internal override void Apply() { base.Apply(); picker.Enabled = !Properties.ReadOnly && Enabled; Format(); }
    }

    public class TimeEdit : DateEdit
    {
        public TimeEdit() : base(new DateTimePicker { Format = DateTimePickerFormat.Time, ShowUpDown = true }, new RepositoryItemTimeEdit()) { }
        internal override object Value(DateTime d) => d;
        internal override string DefaultFormat => CultureInfo.CurrentCulture.DateTimeFormat.LongTimePattern;
        public new RepositoryItemTimeEdit Properties => (RepositoryItemTimeEdit)base.Properties;
        public DateTime Time { get => DateTime; set => DateTime = value; }
    }

    public class ComboBoxEdit : ButtonEdit
    {
        internal readonly ComboBox Combo;
        public ComboBoxEdit() : this(new ComboBox(), new RepositoryItemComboBox()) { }
        internal ComboBoxEdit(ComboBox c, RepositoryItem p) : base(c, p)
        {
            Combo = c;
            c.SelectedIndexChanged += (s, e) => { Typed(Selected()); SelectedIndexChanged?.Invoke(this, e); SelectedValueChanged?.Invoke(this, e); };
            c.DropDownClosed += (s, e) => (Properties as RepositoryItemPopupBase)?.OnClosed(this);
            if (p is RepositoryItemComboBox r) r.Items.Changed = Fill;
        }
        public new RepositoryItemComboBox Properties => (RepositoryItemComboBox)base.Properties;
        public event EventHandler SelectedIndexChanged, SelectedValueChanged;
        public int SelectedIndex { get => Combo.SelectedIndex; set => Combo.SelectedIndex = value; }
        public object SelectedItem { get => Combo.SelectedItem; set => Combo.SelectedItem = value; }
        public void ShowPopup() => Combo.DroppedDown = true;
        public void ClosePopup() => Combo.DroppedDown = false;
        internal virtual object Selected() => Combo.SelectedItem ?? Combo.Text;
        internal override object Parse(string text) => Combo.SelectedIndex >= 0 ? Selected() : text;
        internal virtual void Fill()
        {
            Combo.BeginUpdate(); Combo.Items.Clear();
            foreach (var i in Properties.Items) Combo.Items.Add(i);
            Combo.EndUpdate();
            if (EditValue != null) Show(EditValue);
        }
        internal override void Show(object v)
        {
            var i = Properties.Items.IndexOf(v);
            if (i < 0) i = Properties.Items.Cast<object>().ToList().FindIndex(x => Convert.ToString(x) == Convert.ToString(v));
            if (i >= 0 && i < Combo.Items.Count) Combo.SelectedIndex = i; else { Combo.SelectedIndex = -1; Combo.Text = v == null || v is DBNull ? "" : Convert.ToString(v); }
        }
        internal override void Apply()
        {
            base.Apply();
            Combo.DropDownStyle = Properties.TextEditStyle == TextEditStyles.Standard && !Properties.ReadOnly ? ComboBoxStyle.DropDown : ComboBoxStyle.DropDownList;
            Combo.Sorted = Properties.Sorted;
        }
    }

    public class ImageComboBoxEdit : ComboBoxEdit
    {
        public ImageComboBoxEdit() : base(new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList }, new RepositoryItemImageComboBox()) { }
        public new RepositoryItemImageComboBox Properties => (RepositoryItemImageComboBox)base.Properties;
        internal override object Selected() => (Combo.SelectedItem as ImageComboBoxItem)?.Value;
        internal override void Show(object v)
        {
            var i = Properties.Items.Cast<object>().ToList().FindIndex(x => x is ImageComboBoxItem c && (Equals(c.Value, v) || Convert.ToString(c.Value) == Convert.ToString(v)));
            if (i < Combo.Items.Count) Combo.SelectedIndex = i;
        }
    }

    public class LookUpEdit : ComboBoxEdit
    {
        public LookUpEdit() : base(new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList }, new RepositoryItemLookUpEdit()) { }
        public new RepositoryItemLookUpEdit Properties => (RepositoryItemLookUpEdit)base.Properties;
        internal override object Selected() => Combo.SelectedIndex < 0 ? null : Properties.Field(((Row)Combo.SelectedItem).Item, Properties.ValueMember);
        internal override object Parse(string text) => Selected();
        internal override void Fill()
        {
            var list = Properties.List;
            Combo.BeginUpdate(); Combo.Items.Clear();
            if (list != null) foreach (var r in list) Combo.Items.Add(new Row(this, r));
            Combo.EndUpdate();
            Show(EditValue);
        }
        sealed class Row
        {
            readonly LookUpEdit e; internal readonly object Item;
            public Row(LookUpEdit e, object item) { this.e = e; Item = item; }
            public override string ToString() => Convert.ToString(e.Properties.Field(Item, e.Properties.DisplayMember));
            public override bool Equals(object o) => o is Row r && r.Item == Item;
            public override int GetHashCode() => Item?.GetHashCode() ?? 0;
        }
        string lastSource;
        internal override void Apply()
        {
            base.Apply();
            var key = Properties.DataSource?.GetHashCode() + "|" + Properties.DisplayMember + "|" + Properties.ValueMember + "|" + Properties.List?.Count;
            if (key != lastSource) { lastSource = key; Fill(); }
        }
        internal override void Show(object v)
        {
            var row = v == null || v is DBNull ? null : Properties.GetDataSourceRowByKeyValue(v);
            var i = row == null ? -1 : Combo.Items.Cast<Row>().ToList().FindIndex(r => r.Item == row);
            Combo.SelectedIndex = i;
        }
        public int ItemIndex
        {
            get => Combo.SelectedIndex;
            set { var l = Properties.List; EditValue = l != null && value >= 0 && value < l.Count ? Properties.Field(l[value], Properties.ValueMember) : null; }
        }
        public object GetSelectedDataRow() => Properties.GetDataSourceRowByKeyValue(EditValue);
        public override string Text { get => Combo.SelectedIndex < 0 ? "" : Combo.Text; set { } }
    }

    public class PictureEdit : BaseEdit
    {
        readonly PictureBox box;
        public PictureEdit() : this(new PictureBox()) { }
        PictureEdit(PictureBox b) : base(b, new RepositoryItemPictureEdit()) { box = b; }
        public new RepositoryItemPictureEdit Properties => (RepositoryItemPictureEdit)base.Properties;
        public Image Image { get => box.Image; set => EditValue = value; }
        internal override void Show(object v)
        {
            box.Image = v as Image ?? (v is byte[] b && b.Length > 0 ? Image.FromStream(new System.IO.MemoryStream(b)) : null);
        }
        internal override void Apply()
        {
            base.Apply();
            var m = Properties.SizeMode;
            box.SizeMode = m == PictureSizeMode.Stretch ? PictureBoxSizeMode.StretchImage : m == PictureSizeMode.Clip ? PictureBoxSizeMode.Normal : PictureBoxSizeMode.Zoom;
        }
    }

    public class ColorEdit : BaseEdit
    {
        public ColorEdit() : base(new Button { FlatStyle = FlatStyle.Flat }, new RepositoryItemColorEdit())
        {
            Inner.Click += (s, e) => ShowPopup();
        }
        public void ShowPopup() { using (var d = new ColorDialog { Color = Color }) if (d.ShowDialog(this) == DialogResult.OK) EditValue = d.Color; }
        public new RepositoryItemColorEdit Properties => (RepositoryItemColorEdit)base.Properties;
        public Color Color { get => EditValue is Color c ? c : Color.Empty; set => EditValue = value; }
        internal override void Show(object v) { Inner.BackColor = v is Color c && !c.IsEmpty ? c : SystemColors.Control; Inner.Text = ""; }
    }

    public class ProgressBarControl : BaseEdit
    {
        readonly ProgressBar bar;
        public ProgressBarControl() : this(new ProgressBar()) { }
        ProgressBarControl(ProgressBar b) : base(b, new RepositoryItemProgressBar()) { bar = b; }
        public new RepositoryItemProgressBar Properties => (RepositoryItemProgressBar)base.Properties;
        // The SPED classes advance the bar from their background thread: there the change goes to the
        // bar's own thread, as Windows hands it a message, and does not paint beside that thread's painting
        public int Position { get => bar.Value; set { if (!DaOutraThread(() => Position = value)) EditValue = value; } }
        public void PerformStep() => Position = Math.Min(bar.Maximum, Position + Properties.Step);
        public void Increment(int value) { if (!DaOutraThread(() => Increment(value))) Position = Math.Min(bar.Maximum, Position + value); }
        bool DaOutraThread(Action mudanca)
        {
            if (!InvokeRequired || !IsHandleCreated) return false;
            BeginInvoke(mudanca);
            return true;
        }
        internal override void Show(object v)
        {
            int.TryParse(Convert.ToString(v), out var i);
            bar.Value = Math.Max(bar.Minimum, Math.Min(bar.Maximum, i));
        }
        internal override void Apply()
        {
            base.Apply();
            bar.Minimum = Properties.Minimum; bar.Maximum = Properties.Maximum; bar.Step = Properties.Step;
            bar.Style = Properties.ProgressViewStyle == ProgressViewStyle.Broken ? ProgressBarStyle.Blocks : ProgressBarStyle.Continuous;
        }
    }

    public class RadioGroup : BaseEdit
    {
        public RadioGroup() : base(new FlowLayoutPanel(), new RepositoryItemRadioGroup()) { Properties.Items.Added = i => Fill(); }
        public new RepositoryItemRadioGroup Properties => (RepositoryItemRadioGroup)base.Properties;
        public event EventHandler SelectedIndexChanged;
        public int SelectedIndex
        {
            get => Inner.Controls.Cast<RadioButton>().ToList().FindIndex(r => r.Checked);
            set { for (int i = 0; i < Inner.Controls.Count; i++) ((RadioButton)Inner.Controls[i]).Checked = i == value; }
        }
        void Fill()
        {
            Inner.Controls.Clear();
            foreach (var i in Properties.Items)
            {
                var r = new RadioButton { Text = i.Description, Enabled = i.Enabled, AutoSize = true, Tag = i };
                r.CheckedChanged += (s, e) => { if (r.Checked) { Typed(i.Value); SelectedIndexChanged?.Invoke(this, e); } };
                r.KeyDown += (s, e) => OnKeyDown(e);
                Inner.Controls.Add(r);
            }
        }
        internal override void Show(object v) => SelectedIndex = Properties.Items.ToList().FindIndex(i => Equals(i.Value, v));
        // The text is the checked item's description (RdTipoPedido.Text = "Pedido"); setting it checks that item
        public override string Text
        {
            get { int i = SelectedIndex; return i < 0 ? "" : Properties.Items.ToList()[i].Description; }
            set => SelectedIndex = Properties.Items.ToList().FindIndex(i => i.Description == value);
        }
    }

    public class XtraPanel : Panel { }
}
