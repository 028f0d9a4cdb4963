// Stand-in for the grid control library (see README): search-as-type on the grid.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    // The grid's search-as-type settings; setting SearchText searches as typing it does.
    public class iGSearchAsType
    {
        readonly iGrid fGrid;
        iGSearchAsTypeMode fMode;
        internal string fText = string.Empty;
        internal iGSearchAsType(iGrid grid) { fGrid = grid; }

        public iGSearchAsTypeMode Mode { get => fMode; set { if (value != fMode) { Cancel(); fMode = value; } } }
        public iGMatchRule MatchRule { get; set; }
        public iGCol SearchCol { get; set; }
        public bool AutoCancel { get; set; } = true;
        public bool FilterKeepCurRow { get; set; }
        public bool DisplayKeyboardHint { get; set; } = true;
        public bool DisplaySearchText { get; set; } = true;
        public bool StartFromCurRow { get; set; }
        public string SearchText { get => fText; set => fGrid.Search(value ?? string.Empty, true); }
        public void Cancel() => fGrid.Search(string.Empty, true);
    }

    public partial class iGrid
    {
        HashSet<iGRow> fFilteredOut = new HashSet<iGRow>();
        iGRow fSearchRow;
        Label fSearchLabel;
        bool fSearchKeyTaken, fSearchHooked;

        // A character typed while no cell is edited; true when search-as-type took it.
        internal bool SearchKeyPress(char keyChar)
        {
            var sat = SearchAsType;
            if (char.IsControl(keyChar)) { bool taken = fSearchKeyTaken; fSearchKeyTaken = false; return taken; }
            if (sat.Mode == iGSearchAsTypeMode.None || keyChar == ' ' && sat.fText.Length == 0) return false;
            Search(sat.fText + keyChar, false);
            return true;
        }

        // A key pressed while no cell is edited: Backspace drops the last character, Escape cancels.
        internal bool SearchKeyDown(KeyEventArgs e)
        {
            var text = SearchAsType.fText;
            fSearchKeyTaken = text.Length > 0 && (e.KeyCode == Keys.Escape || e.KeyCode == Keys.Back);
            if (fSearchKeyTaken) Search(e.KeyCode == Keys.Back ? text.Substring(0, text.Length - 1) : string.Empty, true);
            return fSearchKeyTaken;
        }

        // Looks for text in the search column: Seek makes the first matching row current, Filter decides over all
        // normal rows (also those the code hid) and hides those that don't match. A typed character that no row
        // matches is refused (force is false).
        internal void Search(string text, bool force)
        {
            var sat = SearchAsType;
            var col = sat.SearchCol ?? fCurCell?.fCol ?? DisplayedCols().FirstOrDefault();
            var found = new List<iGRow>();
            if (text.Length > 0 && sat.Mode != iGSearchAsTypeMode.None && col != null)
            {
                var e = new iGRequestSearchAsTypeMatchRuleEventArgs(col.fIndex, sat.MatchRule);
                OnRequestSearchAsTypeMatchRule(e);
                found = Rows.fList.Where(r => r.Type == iGRowType.Normal && (sat.Mode == iGSearchAsTypeMode.Filter || r.Visible || fFilteredOut.Contains(r))
                    && Matches(r.fCells[col.fIndex], text, e.MatchRule)).ToList();
                if (found.Count == 0 && !force) return;
            }
            sat.fText = text;
            if (!fSearchHooked)
            {
                fSearchHooked = true;
                CurRowChanged += (s, a) => { if (SearchAsType.AutoCancel && SearchAsType.fText.Length > 0 && fCurRow != fSearchRow) SearchAsType.Cancel(); };
            }
            if (sat.Mode == iGSearchAsTypeMode.Seek && found.Count > 0)
                GoToFound(found.FirstOrDefault(r => sat.StartFromCurRow && fCurRow != null && r.fIndex >= fCurRow.fIndex) ?? found[0], col);
            if (sat.Mode == iGSearchAsTypeMode.Filter || fFilteredOut.Count > 0)
            {
                var match = new HashSet<iGRow>(found);
                var hide = new HashSet<iGRow>(text.Length == 0 || sat.Mode != iGSearchAsTypeMode.Filter ? Enumerable.Empty<iGRow>() :
                    Rows.fList.Where(r => r.Type == iGRowType.Normal && !match.Contains(r)
                        && !(sat.FilterKeepCurRow && r == fCurRow)));
                var rows = sat.Mode == iGSearchAsTypeMode.Filter ? Rows.fList.Where(r => r.Type == iGRowType.Normal).ToList() : fFilteredOut.ToList();
                if (rows.Any(r => r.Visible == hide.Contains(r)))
                {
                    BeginUpdate();
                    foreach (var r in rows) r.Visible = !hide.Contains(r);
                    fFilteredOut = hide;
                    EndUpdate();
                    OnSearchAsTypeRowSetChanged(EventArgs.Empty);
                }
                if (fCurRow != null && !fCurRow.Visible && found.Count > 0) GoToFound(found[0], col);
            }
            fSearchRow = fCurRow;
            ShowSearchText(col);
        }

        bool Matches(iGCell cell, string text, iGMatchRule rule)
        {
            if (rule == iGMatchRule.Custom)
            {
                var e = new iGSearchAsTypeCustomCompareEventArgs(cell.RowIndex, cell.ColIndex, text);
                OnSearchAsTypeCustomCompare(e);
                return e.Match;
            }
            return rule == iGMatchRule.Contains ? cell.Text.IndexOf(text, StringComparison.CurrentCultureIgnoreCase) >= 0
                : cell.Text.StartsWith(text, StringComparison.CurrentCultureIgnoreCase);
        }

        void GoToFound(iGRow row, iGCol col)
        {
            fSearchRow = row;
            if (RowMode) SetCurRow(row.fIndex);
            else SetCurrent(row, row.fCells[col.fIndex]);
            EnsureVisible(row, col);
        }

        // The search text and the keyboard hint in a box under (or over) the current row's searched cell.
        void ShowSearchText(iGCol col)
        {
            var sat = SearchAsType;
            var s = sat.DisplaySearchText ? sat.fText : string.Empty;
            if (sat.DisplayKeyboardHint) s += (s.Length > 0 ? "\n" : string.Empty) + "Backspace: delete a character, Esc: cancel the search";
            if (sat.fText.Length == 0 || s.Length == 0) { fSearchLabel?.Hide(); return; }
            if (fSearchLabel == null)
                Controls.Add(fSearchLabel = new Label { AutoSize = true, BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle, BackColor = SystemColors.Info, ForeColor = SystemColors.InfoText });
            fSearchLabel.Text = s;
            var area = CellsAreaBounds;
            var cell = fCurRow != null && col != null ? fCurRow.fCells[col.fIndex].Bounds : Rectangle.Empty;
            int h = fSearchLabel.PreferredHeight, y = cell.IsEmpty ? area.Top : cell.Bottom + h > area.Bottom ? cell.Top - h : cell.Bottom;
            fSearchLabel.Location = new Point(cell.IsEmpty ? area.Left : cell.Left, y);
            fSearchLabel.Show();
        }
    }
}
