// Stand-in for the grid control library (see README): in-cell editing and the cells' own controls
// (text box editor, check boxes, combo cells with drop-down and auto-complete lists, ellipsis buttons).
using System;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    public partial class iGrid
    {
        // TypeFlags 32: a text cell that auto-completes from its list but shows no combo button.
        const iGCellTypeFlags NoComboButton = (iGCellTypeFlags)32;

        iGCell fEditCell, fCustomEditCell, fHotCell, fPressedCell;
        EditBox fTextBox;
        IiGDropDownControl fDrop;
        Control fDropControl;
        bool fDropIsAutoComplete, fCommitting, fSettingText, fHooked;
        Point fMouse = new Point(-1, -1);

        class EditBox : TextBox
        {
            protected override bool IsInputKey(Keys k) =>
                (k & Keys.KeyCode) == Keys.Enter || (k & Keys.KeyCode) == Keys.Escape || (k & Keys.KeyCode) == Keys.Tab || base.IsInputKey(k);
        }

        internal bool IsEditing => fEditCell != null;

        iGCellTypeFlags TypeFlagsOf(iGCell c) => c.Eff("TypeFlags", (iGCellTypeFlags)0);
        bool IsCheck(iGCell c) => c.Eff("Type", iGCellType.Text) == iGCellType.Check;
        IiGDropDownControl DropOf(iGCell c) => IsCheck(c) ? null : c.Eff<IiGDropDownControl>("DropDownControl", null);
        bool CanEdit(iGCell c) => !ReadOnly && !c.IsRowText && c.fRow.Type == iGRowType.Normal && c.Eff("ReadOnly", iGBool.NotSet) != iGBool.True;
        bool Custom(iGControlPaintFunctions f) => CustomControlPaint != null && (CustomControlPaint.SupportedFunctions & f) != 0;

        // The text of the drop-down list item that holds a combo cell's value (null when none has a text of its own).
        internal string ComboText(iGCell c) =>
            (DropOf(c) as iGDropDownList)?.Items.FirstOrDefault(i => Equals(i.Value, c.Value))?.Text;
        // Its image, which the combo cell reports as its ImageIndex when it has none of its own (-1: none).
        internal int ComboImage(iGCell c) =>
            (DropOf(c) as iGDropDownList)?.Items.FirstOrDefault(i => Equals(i.Value, c.Value))?.ImageIndex ?? -1;

        // Starts editing a cell; keyChar is the typed character, or '\0' for a double click, F2 or a single click.
        internal bool StartEdit(iGCell cell, char keyChar) => BeginEdit(cell, keyChar, false);

        public bool RequestEditCurCell(char keyChar) => BeginEdit(fCurCell, keyChar, false);

        bool BeginEdit(iGCell cell, char keyChar, bool dropDown)
        {
            Hook();
            if (IsEditing && (cell == fEditCell || !CommitEditCurCell())) return false;
            QuitCustom();
            if (cell == null || !CanEdit(cell)) return false;
            if (IsCheck(cell)) return keyChar == ' ' && ToggleCheck(cell, keyChar);
            var dd = DropOf(cell);
            bool noText = (TypeFlagsOf(cell) & iGCellTypeFlags.NoTextEdit) != 0;
            if (noText && dd == null) return false;
            var e = new iGRequestEditEventArgs(cell.RowIndex, cell.ColIndex, keyChar, cell.Text);
            OnRequestEdit(e);
            if (!e.DoDefault) { fCustomEditCell = cell; return false; }
            fEditCell = cell;
            EnsureVisible(cell.fRow, cell.fCol);
            if (dropDown || noText)
            {
                OpenDrop(dd, false);
                if (keyChar > ' ') (dd as iGDropDownList)?.Typed(keyChar);
            }
            else ShowTextBox(cell, keyChar == '\0' || keyChar == '\r' ? e.Text ?? "" : keyChar.ToString(), keyChar > ' ');
            return true;
        }

        void QuitCustom()
        {
            if (fCustomEditCell == null) return;
            fCustomEditCell = null;
            OnQuitCustomEdit(EventArgs.Empty);
        }

        void ShowTextBox(iGCell cell, string text, bool typed)
        {
            if (fTextBox == null)
            {
                fTextBox = new EditBox { BorderStyle = System.Windows.Forms.BorderStyle.None };
                fTextBox.KeyDown += EditorKeyDown;
                fTextBox.KeyPress += (s, e) =>
                {
                    OnTextBoxFilterChar(new iGTextBoxFilterCharEventArgs());
                    OnTextBoxKeyPress(new iGTextBoxKeyPressEventArgs());
                    if (e.KeyChar == '\r' || e.KeyChar == '\x1b') e.Handled = true;
                };
                fTextBox.KeyUp += (s, e) => OnTextBoxKeyUp(new iGTextBoxKeyUpEventArgs());
                fTextBox.TextChanged += (s, e) => { OnTextBoxTextChanged(new iGTextBoxTextChangedEventArgs()); if (!fSettingText) AutoComplete(); };
                fTextBox.Leave += (s, e) => Later(() => { if (!fTextBox.Focused && fDropControl?.ContainsFocus != true) CommitEditCurCell(); });
            }
            var r = cell.Bounds;
            ButtonRects(cell, r, out var combo, out var ellipsis);
            r.Width = (combo.IsEmpty ? ellipsis.IsEmpty ? r.Right : ellipsis.X : combo.X) - r.X - 1;
            r.Height--;
            int align = (int)cell.Eff("TextAlign", iGContentAlignment.MiddleLeft);
            fTextBox.Multiline = (TypeFlagsOf(cell) & iGCellTypeFlags.Multiline) != 0 || WordWrap(cell);
            fTextBox.TextAlign = (align & 0x222) != 0 ? HorizontalAlignment.Center : (align & 0x444) != 0 ? HorizontalAlignment.Right : HorizontalAlignment.Left;
            fTextBox.Font = CellFont(cell);
            fTextBox.BackColor = cell.Eff("BackColor", BackColor);
            fTextBox.ForeColor = cell.Eff("ForeColor", ForeColor);
            int h = Math.Min(r.Height, fTextBox.PreferredHeight);
            if (!fTextBox.Multiline) r = new Rectangle(r.X + 2, align <= 4 ? r.Y + 1 : align >= 256 ? r.Bottom - h : r.Y + (r.Height - h) / 2, r.Width - 2, h);
            fTextBox.Bounds = r;
            Controls.Add(fTextBox);
            fTextBox.Visible = true;
            fTextBox.Focus();
            fSettingText = !typed;
            fTextBox.Text = text;
            fSettingText = false;
            if (typed) fTextBox.SelectionStart = text.Length; else fTextBox.SelectAll();
        }

        void EditorKeyDown(object sender, KeyEventArgs e)
        {
            OnTextBoxKeyDown(new iGTextBoxKeyDownEventArgs());
            if (!IsEditing) return;
            bool list = fDrop != null && fDropIsAutoComplete;
            var dd = DropOf(fEditCell);
            if (e.KeyCode == Keys.Enter) CommitEditCurCell();
            else if (e.KeyCode == Keys.Escape) { if (list) CloseDrop(); else CancelEditCurCell(); }
            else if ((e.KeyCode == Keys.F4 || e.KeyCode == Keys.Down && e.Alt) && dd != null) { CloseDrop(); OpenDrop(dd, false); }
            else if ((e.KeyCode == Keys.Up || e.KeyCode == Keys.Down) && list && fDropControl is ListBox lb)
                lb.SelectedIndex = Math.Max(0, Math.Min(lb.Items.Count - 1, lb.SelectedIndex + (e.KeyCode == Keys.Up ? -1 : 1)));
            else if ((e.KeyCode == Keys.Up || e.KeyCode == Keys.Down || e.KeyCode == Keys.Tab) && !fTextBox.Multiline)
            {
                if (CommitEditCurCell()) OnKeyDown(new KeyEventArgs(e.KeyData));
            }
            else return;
            e.Handled = e.SuppressKeyPress = true;
        }

        // Shows the auto-complete list (the cell's drop-down list or the one RequestAutoCompleteControl gives) for the typed text.
        void AutoComplete()
        {
            if (!IsEditing || fDrop != null && !fDropIsAutoComplete) return;
            var e = new iGRequestAutoCompleteControlEventArgs(fEditCell.RowIndex, fEditCell.ColIndex, DropOf(fEditCell));
            OnRequestAutoCompleteControl(e);
            var list = e.Control as iGDropDownList;
            var mode = list?.SearchAsType.AutoCompleteMode ?? iGSearchAsTypeMode.None;
            if (mode == iGSearchAsTypeMode.None || fTextBox.Text.Length == 0) { CloseDrop(); return; }
            if (fDrop != list) { CloseDrop(); OpenDrop(list, true); }
            if (list.Search(fTextBox.Text, mode)) PlaceDrop(); else CloseDrop();
        }

        void OpenDrop(IiGDropDownControl dd, bool autoComplete)
        {
            var cell = fEditCell;
            if (!autoComplete) OnRequestDropDownControl(new iGRequestDropDownControlEventArgs());
            fDropControl = dd.GetDropDownControl(this, CellFont(cell), typeof(IiGDropDownControl));
            fDrop = dd;
            fDropIsAutoComplete = autoComplete;
            if (!autoComplete) dd.SelectedItem = cell.Value == null || cell.Value is DBNull ? null : dd.GetItemByValue(cell.Value, true);
            dd.OnShow();
            (TopLevelControl ?? this).Controls.Add(fDropControl);
            PlaceDrop();
            fDropControl.Visible = true;
            fDropControl.BringToFront();
            fDropControl.Leave += DropLeave;
            if (!autoComplete) fDropControl.Focus();
        }

        // Below the cell (above it when it does not fit below and there is more room above), as wide as the
        // control asks or as the cell, and no taller than the room on its side, so that it is seen whole.
        void PlaceDrop()
        {
            var host = fDropControl.Parent;
            var r = host.RectangleToClient(RectangleToScreen(fEditCell.Bounds));
            int w = Math.Max(fDrop.Width > 0 ? fDrop.Width : r.Width, fDrop.MinWidth), h = fDrop.Height;
            if (fDrop.MaxWidth > 0) w = Math.Min(w, fDrop.MaxWidth);
            int below = host.ClientSize.Height - r.Bottom;
            bool up = h > below && r.Top > below;
            h = Math.Min(h, up ? r.Top : below);
            fDropControl.Bounds = new Rectangle(Math.Max(0, Math.Min(r.X, host.ClientSize.Width - w)), up ? r.Top - h : r.Bottom, w, h);
        }

        void DropLeave(object sender, EventArgs e) => Later(() =>
        {
            if (fDrop == null || fDropIsAutoComplete || fDropControl.ContainsFocus) return;
            if (fTextBox?.Focused == true) CloseDrop();
            else if (fDrop.CommitOnHide) CommitEditCurCell();
            else CancelEditCurCell();
        });

        void CloseDrop()
        {
            if (fDrop == null) return;
            var ctl = fDropControl;
            var dd = fDrop;
            fDrop = null;
            fDropControl = null;
            ctl.Leave -= DropLeave;
            ctl.Parent?.Controls.Remove(ctl);
            dd.OnHide();
            if (fTextBox?.Parent != null) fTextBox.Focus();
        }

        // Runs an action once the focus has settled, unless the editing ended or is being committed meanwhile.
        void Later(Action a)
        {
            if (IsHandleCreated && !IsDisposed)
                BeginInvoke(new Action(() => { if (IsEditing && !fCommitting) a(); }));
        }

        public bool CommitEditCurCell()
        {
            if (!IsEditing) return true;
            if (fCommitting) return false;
            var cell = fEditCell;
            object value;
            string text;
            Exception ex = null;
            // A disabled list item, selected or named by the typed text, is never committed: the old value stays.
            var item = fDrop != null && (!fDropIsAutoComplete || fDrop.SelectedItem != null) ? fDrop.SelectedItem : fTextBox?.Parent != null ? DropOf(cell)?.GetItemByText(fTextBox.Text) : null;
            if ((item as iGDropDownListItem)?.Enabled == false) { CancelEditCurCell(); return true; }
            if (fDrop != null && (!fDropIsAutoComplete || fDrop.SelectedItem != null))
            {
                value = fDrop.GetItemValue(fDrop.SelectedItem);
                text = Convert.ToString(fDrop.SelectedItem);
            }
            else if (fTextBox?.Parent != null) value = Parse(cell, text = fTextBox.Text, out ex);
            else { CancelEditCurCell(); return true; }
            Commit(cell, text, value, ex);
            return true;
        }

        public void CancelEditCurCell()
        {
            if (!IsEditing) return;
            EndEdit();
            OnCancelEdit(new iGCancelEditEventArgs());
        }

        // Raises BeforeCommitEdit, ends the editing and stores the new value unless the handler reverted it
        // or the text could not be converted (Exception set and no NewValue given).
        bool Commit(iGCell cell, string text, object value, Exception ex)
        {
            var e = new iGBeforeCommitEditEventArgs(cell.RowIndex, cell.ColIndex, text, value, ex);
            fCommitting = true;
            try { OnBeforeCommitEdit(e); }
            finally { fCommitting = false; }
            EndEdit();
            if (e.Result == iGEditResult.Revert || e.Exception != null && e.NewValue == null) return false;
            cell.Value = e.NewValue;
            OnAfterCommitEdit(new iGAfterCommitEditEventArgs(cell.RowIndex, cell.ColIndex));
            AfterValueCommitted(cell);
            return true;
        }

        void EndEdit()
        {
            if (!IsEditing) return;
            bool focused = fTextBox?.Focused == true || fDropControl?.ContainsFocus == true;
            fEditCell = null;
            CloseDrop();
            if (fTextBox?.Parent != null) Controls.Remove(fTextBox);
            if (focused) Focus();
            Invalidate();
        }

        // The text converted to the cell's ValueType (or its value's type): a list item's value when the
        // cell's drop-down knows the text, EmptyStringAs for an empty text.
        object Parse(iGCell cell, string text, out Exception ex)
        {
            ex = null;
            var dd = DropOf(cell);
            var item = dd != null && dd.AutoSubstitution && text.Length > 0 ? dd.GetItemByText(text) : null;
            if (item != null) return dd.GetItemValue(item);
            var type = cell.Eff<Type>("ValueType", null) ?? (cell.Value is DBNull ? null : cell.Value?.GetType());
            if (text.Length == 0)
                switch (cell.Eff("EmptyStringAs", iGEmptyStringAs.NotSet))
                {
                    case iGEmptyStringAs.Null: return null;
                    case iGEmptyStringAs.DBNull: return DBNull.Value;
                    case iGEmptyStringAs.EmptyString: return "";
                    case iGEmptyStringAs.ZeroNumberOrNull:
                        var code = Type.GetTypeCode(type);
                        return code >= TypeCode.SByte && code <= TypeCode.Decimal ? Convert.ChangeType(0, type) : null;
                    default: return type == null || type == typeof(string) ? "" : null;
                }
            if (type == null || type == typeof(string)) return text;
            try { return type.IsEnum ? Enum.Parse(type, text, true) : Convert.ChangeType(text, type, CultureInfo.CurrentCulture); }
            catch (Exception e) { ex = e; return null; }
        }

        // Check boxes

        static CheckState CheckOf(object v)
        {
            switch (v)
            {
                case null: case DBNull _: return CheckState.Unchecked;
                case bool b: return b ? CheckState.Checked : CheckState.Unchecked;
                case CheckState s: return s;
                case string s: return bool.TryParse(s, out var b2) ? (b2 ? CheckState.Checked : CheckState.Unchecked) : Enum.TryParse(s, true, out CheckState cs) ? cs : CheckState.Unchecked;
                case IConvertible c: return (CheckState)Math.Max(0, Math.Min(2, c.ToInt32(CultureInfo.InvariantCulture)));
                default: return CheckState.Unchecked;
            }
        }

        // Two states: checked and unchecked; three: unchecked, checked, indeterminate. The new value keeps the old value's type.
        bool ToggleCheck(iGCell cell, char keyChar)
        {
            if (IsEditing && !CommitEditCurCell() || !CanEdit(cell)) return false;
            var e = new iGRequestEditEventArgs(cell.RowIndex, cell.ColIndex, keyChar, cell.Text);
            OnRequestEdit(e);
            if (!e.DoDefault) return false;
            var s = CheckOf(cell.Value);
            bool three = (TypeFlagsOf(cell) & iGCellTypeFlags.ThreeState) != 0;
            var n = s == CheckState.Checked ? (three ? CheckState.Indeterminate : CheckState.Unchecked)
                : s == CheckState.Indeterminate && three ? CheckState.Unchecked : CheckState.Checked;
            var type = cell.Eff<Type>("ValueType", null) ?? cell.Value?.GetType();
            object value = type == typeof(bool) ? n == CheckState.Checked : type == typeof(string) ? n.ToString()
                : type == null || type == typeof(DBNull) || type == typeof(CheckState) ? n : Convert.ChangeType((int)n, type);
            return Commit(cell, n.ToString(), value, null);
        }

        Rectangle CheckRect(iGCell c, Rectangle r)
        {
            var size = Custom(iGControlPaintFunctions.DrawCheckBox) ? CustomControlPaint.GetCheckBoxSize() : Size.Empty;
            if (size.IsEmpty) size = new Size(13, 13);
            int a = (int)c.Eff("ImageAlign", iGContentAlignment.MiddleLeft);
            int x = (a & 0x222) != 0 ? r.X + (r.Width - size.Width) / 2 : (a & 0x444) != 0 ? r.Right - size.Width - 3 : r.X + 3;
            int y = a <= 4 ? r.Y + 2 : a >= 256 ? r.Bottom - size.Height - 3 : r.Y + (r.Height - size.Height) / 2;
            return new Rectangle(new Point(x, y), size);
        }

        // Buttons: the ellipsis button at the cell's right edge, the combo button left of it.

        void ButtonRects(iGCell c, Rectangle r, out Rectangle combo, out Rectangle ellipsis)
        {
            int w = Math.Min(SystemInformation.VerticalScrollBarWidth, r.Width / 2), h = r.Height - 1;
            bool hasEllipsis = (TypeFlagsOf(c) & iGCellTypeFlags.HasEllipsisButton) != 0;
            ellipsis = hasEllipsis ? new Rectangle(r.Right - 1 - w, r.Y, w, h) : Rectangle.Empty;
            combo = DropOf(c) != null && (TypeFlagsOf(c) & NoComboButton) == 0
                ? new Rectangle((hasEllipsis ? ellipsis.X : r.Right - 1) - w, r.Y, w, h) : Rectangle.Empty;
        }

        // A mouse press on a cell: leaving the edited cell commits it; a press on the cell's check box,
        // combo button or ellipsis button acts on it (true: handled here).
        internal bool EditMouseDown(iGCell cell, MouseEventArgs e)
        {
            Hook();
            QuitCustom();
            if (IsEditing && cell != fEditCell) CommitEditCurCell();
            if (cell == null || e.Button != MouseButtons.Left || cell.IsRowText || cell.fRow.Type != iGRowType.Normal) return false;
            var r = cell.Bounds;
            ButtonRects(cell, r, out var combo, out var ellipsis);
            bool onCheck = IsCheck(cell) && CheckRect(cell, r).Contains(e.Location);
            if (!ellipsis.Contains(e.Location) && !combo.Contains(e.Location) && !onCheck) return false;
            if (ellipsis.Contains(e.Location))
            {
                CommitEditCurCell();
                fPressedCell = cell;
                Invalidate(ellipsis);
                Update();
                OnEllipsisButtonClick(new iGEllipsisButtonClickEventArgs(cell.RowIndex, cell.ColIndex));
                fPressedCell = null;
                Invalidate(ellipsis);
            }
            else if (onCheck) ToggleCheck(cell, '\0');
            else if (fEditCell != cell) BeginEdit(cell, '\0', true);
            else if (fDrop == null || fDropIsAutoComplete) { CloseDrop(); OpenDrop(DropOf(cell), false); }
            else CloseDrop();
            return true;
        }

        // Hot-tracks the cell controls under the mouse; F4 or Alt+Down opens the current combo cell's list.
        void Hook()
        {
            if (fHooked) return;
            fHooked = true;
            MouseMove += (s, e) => TrackHot(e.Location);
            MouseLeave += (s, e) => TrackHot(new Point(-1, -1));
            KeyDown += (s, e) =>
            {
                if ((e.KeyCode == Keys.F4 || e.KeyCode == Keys.Down && e.Alt) && !IsEditing && fCurCell != null && DropOf(fCurCell) != null)
                    e.Handled = BeginEdit(fCurCell, '\0', true);
            };
        }

        void TrackHot(Point p)
        {
            fMouse = p;
            var h = HitTest(p);
            var hot = h.Area == iGHitArea.Cell ? h.Cell : null;
            if (fHotCell != null && fHotCell != hot) Invalidate(fHotCell.Bounds);
            if (hot != null) Invalidate(hot.Bounds);
            fHotCell = hot;
        }

        // Paints the cell's check box, combo button and ellipsis button (in all cells with ShowControlsInAllCells,
        // else in the current, edited and hot cell) and a combo cell's item image; returns the room left for image and text.
        internal Rectangle PaintCellControls(Graphics g, iGCell cell, Rectangle bounds)
        {
            Hook();
            if (cell.IsRowText || cell.fRow.Type != iGRowType.Normal) return bounds;
            ButtonRects(cell, bounds, out var combo, out var ellipsis);
            if (ShowControlsInAllCells || cell == fCurCell || cell == fEditCell || cell == fHotCell)
            {
                if (!ellipsis.IsEmpty) { PaintEllipsis(g, cell, ellipsis); bounds.Width = ellipsis.X - bounds.X; }
                if (!combo.IsEmpty)
                {
                    var state = StateOf(cell, combo);
                    if (Custom(iGControlPaintFunctions.DrawComboButton)) CustomControlPaint.DrawComboButton(g, combo.X, combo.Y, combo.Width, combo.Height, state);
                    else
                    {
                        // In the grid's CellCtrlBackColor, its arrow in CellCtrlForeColor (system colours when empty).
                        using (var b = new SolidBrush(CellCtrlBackColor.IsEmpty ? SystemColors.Control : CellCtrlBackColor)) g.FillRectangle(b, combo);
                        ControlPaint.DrawBorder3D(g, combo, state == iGControlState.Pressed ? Border3DStyle.Sunken : Border3DStyle.Raised);
                        int cx = combo.X + combo.Width / 2, cy = combo.Y + combo.Height / 2;
                        using (var b = new SolidBrush(CellCtrlForeColor.IsEmpty ? SystemColors.ControlText : CellCtrlForeColor))
                            g.FillPolygon(b, new[] { new Point(cx - 4, cy - 2), new Point(cx + 4, cy - 2), new Point(cx, cy + 2) });
                    }
                    bounds.Width = combo.X - bounds.X;
                }
            }
            if (IsCheck(cell))
            {
                var r = CheckRect(cell, bounds);
                var cs = CheckOf(cell.Value);
                if (Custom(iGControlPaintFunctions.DrawCheckBox)) CustomControlPaint.DrawCheckBox(g, r.X, r.Y, r.Width, r.Height, cs, StateOf(cell, r));
                else if (cs == CheckState.Indeterminate) ControlPaint.DrawMixedCheckBox(g, r, ButtonState.Checked);
                else ControlPaint.DrawCheckBox(g, r, cs == CheckState.Checked ? ButtonState.Checked : ButtonState.Normal);
                return new Rectangle(r.Right, bounds.Y, 0, bounds.Height);
            }
            var dd = DropOf(cell);
            var list = dd?.ImageList;
            int index = list == null || CellImageList(cell) != null && cell.ImageIndex >= 0 || cell.Value == null ? -1 : dd.GetItemImageIndex(dd.GetItemByValue(cell.Value, true));
            if (index >= 0 && index < list.Images.Count)
            {
                g.DrawImage(list.Images[index], bounds.X + 2, bounds.Y + (bounds.Height - list.ImageSize.Height) / 2, list.ImageSize.Width, list.ImageSize.Height);
                bounds.X += list.ImageSize.Width + 4;
                bounds.Width -= list.ImageSize.Width + 4;
            }
            return bounds;
        }

        iGControlState StateOf(iGCell cell, Rectangle r) =>
            fPressedCell == cell ? iGControlState.Pressed : fHotCell == cell && r.Contains(fMouse) ? iGControlState.Hot : iGControlState.Normal;

        void PaintEllipsis(Graphics g, iGCell cell, Rectangle r)
        {
            var state = StateOf(cell, r);
            bool custom = Custom(iGControlPaintFunctions.DrawEllipsisButton);
            var e = new iGDrawEllipsisButtonEventArgs(cell.ColIndex, g, r, state);
            OnDrawEllipsisButtonBackground(e);
            if (e.DoDefault)
            {
                if (custom) CustomControlPaint.DrawEllipsisButton(g, r.X, r.Y, r.Width, r.Height, state);
                else ControlPaint.DrawButton(g, r, state == iGControlState.Pressed ? ButtonState.Pushed : ButtonState.Normal);
            }
            e = new iGDrawEllipsisButtonEventArgs(cell.ColIndex, g, r, state);
            OnDrawEllipsisButtonForeground(e);
            if (!e.DoDefault || custom) return;
            if (EllipsisButtonGlyph != null)
            {
                var size = new Size(Math.Min(EllipsisButtonGlyph.Width, r.Width - 4), Math.Min(EllipsisButtonGlyph.Height, r.Height - 4));
                g.DrawImage(EllipsisButtonGlyph, r.X + (r.Width - size.Width) / 2, r.Y + (r.Height - size.Height) / 2, size.Width, size.Height);
            }
            else
                for (int i = -1; i <= 1; i++)
                    g.FillRectangle(SystemBrushes.ControlText, r.X + r.Width / 2 + 3 * i - 1, r.Bottom - Math.Max(5, r.Height / 3), 2, 2);
        }
    }
}
