// Stand-in for the FarPoint Spread grid control: SheetView holds the cells, headers and DataTable binding,
// FpSpread shows the active sheet in a DataGridView and writes edits back; styles are only stored.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using FarPoint.Win.Spread.CellType;

namespace FarPoint.Win { public enum VisualStyles { Auto, On, Off } }

namespace FarPoint.Win.Spread.Model { public enum ReferenceStyle { A1, R1C1 } }

namespace FarPoint.Win.Spread.CellType
{
    public interface ICellType { }
    public class NumberCellType : ICellType { public int DecimalPlaces { get; set; } = 2; }
}

namespace FarPoint.Win.Spread
{
    public enum ScrollBarPolicy { AsNeeded, Always, Never }
    public enum TabStripPolicy { AsNeeded, Always, Never }
    public enum HeaderAutoText { Blank, Numbers, Letters }

    public class SheetSkin { }
    /// <summary>
    /// These skins are empty objects and ActiveSkin is only stored in this stub, unlike Spread,
    /// where a skin sets the colours and look of a sheet.
    /// </summary>
    public static class DefaultSkins { public static readonly SheetSkin Default = new SheetSkin(), Colorful4 = new SheetSkin(); }

    public class TipAppearance { public Color BackColor { get; set; } public Color ForeColor { get; set; } public Font Font { get; set; } }

    /// <summary>
    /// In this stub these colours, font, lock flag and parent are only stored and never drawn,
    /// unlike Spread, which applies a style to the cells it covers.
    /// </summary>
    public class StyleInfo
    {
        public Color BackColor { get; set; }
        public Color ForeColor { get; set; }
        public Color NoteIndicatorColor { get; set; }
        public Font Font { get; set; }
        public bool Locked { get; set; }
        public string Parent { get; set; }
        public VisualStyles VisualStyles { get; set; }
    }

    public class Part
    {
        internal SheetView Sheet;
        protected void Set<T>(ref T field, T value) { field = value; Sheet?.OnChanged(); }
    }

    public class Column : Part
    {
        string label, dataField; float width = 60; bool locked; ICellType cellType;
        public string Label { get { return label; } set { Set(ref label, value); } }
        public float Width { get { return width; } set { Set(ref width, value); } }
        public bool Locked { get { return locked; } set { Set(ref locked, value); } }
        public ICellType CellType { get { return cellType; } set { Set(ref cellType, value); } }
        public string DataField { get { return dataField; } set { dataField = value; Sheet?.Rebind(); } }
        /// <summary>
        /// Resizable is only stored in this stub and never reaches the grid, unlike Spread, where
        /// it decides whether the user may drag the column's size.
        /// </summary>
        public bool Resizable { get; set; } = true;
        public VisualStyles VisualStyles { get; set; }
    }

    public class Row : Part
    {
        string label;
        public string Label { get { return label; } set { Set(ref label, value); } }
        public float Height { get; set; }
        public bool Resizable { get; set; } = true;
        public VisualStyles VisualStyles { get; set; }
    }

    public class Columns
    {
        readonly SheetView sheet; readonly List<Column> list = new List<Column>();
        internal Columns(SheetView sheet) { this.sheet = sheet; Default = new Column(); }
        public Column Default { get; }
        public Column this[int index] { get { while (list.Count <= index) list.Add(new Column { Sheet = sheet }); return list[index]; } }
        public Column Get(int index) { return this[index]; }
        internal Column Peek(int index) { return index < list.Count ? list[index] : null; }
    }

    public class Rows
    {
        readonly SheetView sheet; readonly Dictionary<int, Row> map = new Dictionary<int, Row>();
        internal Rows(SheetView sheet) { this.sheet = sheet; Default = new Row(); }
        public Row Default { get; }
        public Row this[int index] { get { Row r; if (!map.TryGetValue(index, out r)) map[index] = r = new Row { Sheet = sheet }; return r; } }
        public Row Get(int index) { return this[index]; }
        internal Row Peek(int index) { Row r; return map.TryGetValue(index, out r) ? r : null; }
    }

    public class Cell : Part
    {
        internal object value; internal int Column; ICellType cellType;
        public virtual object Value { get { return value; } set { Set(ref this.value, value); } }
        public virtual string Text { get { return Sheet == null ? Convert.ToString(value) : Sheet.Format(this); } set { Value = Sheet == null ? (object)value : Sheet.Parse(this, value); } }
        public ICellType CellType { get { return cellType; } set { Set(ref cellType, value); } }
    }

    class LabelCell : Cell
    {
        readonly Func<string> get; readonly Action<string> set;
        internal LabelCell(Func<string> get, Action<string> set) { this.get = get; this.set = set; }
        public override object Value { get { return get(); } set { set(Convert.ToString(value)); } }
        public override string Text { get { return get(); } set { set(value); } }
    }

    public class Cells
    {
        readonly Func<int, int, Cell> make;
        internal Cells(Func<int, int, Cell> make) { this.make = make; }
        public Cell this[int row, int column] { get { return make(row, column); } }
        public Cell Get(int row, int column) { return make(row, column); }
    }

    public class SheetHeader
    {
        bool visible = true; readonly SheetView sheet;
        internal SheetHeader(SheetView sheet, Cells cells, Columns columns, Rows rows) { this.sheet = sheet; Cells = cells; Columns = columns; Rows = rows; }
        public Cells Cells { get; }
        public Columns Columns { get; }
        public Rows Rows { get; }
        public StyleInfo DefaultStyle { get; } = new StyleInfo();
        public HeaderAutoText AutoText { get; set; } = HeaderAutoText.Numbers;
        public bool Visible { get { return visible; } set { visible = value; sheet?.OnChanged(); } }
    }

    public class SheetView : ISupportInitialize
    {
        readonly Dictionary<(int, int), Cell> cells = new Dictionary<(int, int), Cell>();
        int rowCount, columnCount, quiet;
        object dataSource;
        internal event Action Changed;

        public SheetView()
        {
            Columns = new Columns(this);
            Rows = new Rows(this);
            Cells = new Cells(GetCell);
            ColumnHeader = new SheetHeader(this, new Cells((r, c) => new LabelCell(() => Columns[c].Label, v => Columns[c].Label = v)), Columns, new Rows(null));
            RowHeader = new SheetHeader(this, new Cells((r, c) => new LabelCell(() => Rows[r].Label, v => Rows[r].Label = v)), new Columns(null), Rows);
            ColumnFooter = new SheetHeader(null, new Cells((r, c) => new Cell()), new Columns(null), new Rows(null)) { Visible = false };
        }

        public string SheetName { get; set; } = "Sheet1";
        public Model.ReferenceStyle ReferenceStyle { get; set; }
        public SheetSkin ActiveSkin { get; set; }
        public bool AutoCalculation { get; set; } = true;
        public bool DataAutoCellTypes { get; set; } = true;
        public bool DataAutoHeadings { get; set; } = true;
        public bool DataAutoSizeColumns { get; set; } = true;
        public StyleInfo DefaultStyle { get; } = new StyleInfo();
        public StyleInfo SheetCornerStyle { get; } = new StyleInfo();
        public StyleInfo ColumnFooterSheetCornerStyle { get; } = new StyleInfo();
        public Cells Cells { get; }
        public Columns Columns { get; }
        public Rows Rows { get; }
        public SheetHeader ColumnHeader { get; }
        public SheetHeader RowHeader { get; }
        public SheetHeader ColumnFooter { get; }
        public int RowCount { get { return rowCount; } set { rowCount = Math.Max(0, value); OnChanged(); } }
        public int ColumnCount { get { return columnCount; } set { columnCount = Math.Max(0, value); OnChanged(); } }
        public object DataSource { get { return dataSource; } set { dataSource = value; Rebind(); } }

        public void Reset() { cells.Clear(); rowCount = columnCount = 0; OnChanged(); }
        public void BeginInit() { quiet++; }
        public void EndInit() { quiet = Math.Max(0, quiet - 1); OnChanged(); }

        internal void OnChanged() { if (quiet == 0) Changed?.Invoke(); }

        Cell GetCell(int row, int column)
        {
            Cell c;
            if (!cells.TryGetValue((row, column), out c)) cells[(row, column)] = c = new Cell { Sheet = this, Column = column };
            return c;
        }

        internal void Rebind()
        {
            var table = dataSource as DataTable;
            if (table == null) return;
            quiet++;
            rowCount = table.Rows.Count;
            for (int c = 0; c < columnCount; c++)
            {
                string field = Columns[c].DataField;
                if (string.IsNullOrEmpty(field) || !table.Columns.Contains(field)) continue;
                for (int r = 0; r < rowCount; r++)
                {
                    object v = table.Rows[r][field];
                    GetCell(r, c).value = v is DBNull ? null : v;
                }
            }
            quiet--;
            OnChanged();
        }

        NumberCellType NumberType(Cell cell) { return (cell.CellType ?? Columns[cell.Column].CellType) as NumberCellType; }

        internal string Format(Cell cell)
        {
            object v = cell.value;
            var n = NumberType(cell);
            double d;
            if (n != null && v != null && (v is string ? double.TryParse((string)v, NumberStyles.Any, CultureInfo.CurrentCulture, out d) : v is IConvertible && TryDouble(v, out d)))
                return d.ToString("F" + n.DecimalPlaces);
            return Convert.ToString(v);
        }

        internal object Parse(Cell cell, string text)
        {
            double d;
            if (string.IsNullOrEmpty(text)) return null;
            bool number = NumberType(cell) != null;
            bool numeric = number || (cell.value != null && !(cell.value is string) && cell.value is IConvertible);
            if (numeric && double.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, out d)) return d;
            return number ? cell.value : text; // a number cell refuses text that is not a number and keeps its value
        }

        static bool TryDouble(object v, out double d)
        {
            try { d = Convert.ToDouble(v); return true; } catch (Exception) { d = 0; return false; }
        }

        internal string ColumnLabel(int c)
        {
            string l = Columns.Peek(c)?.Label;
            // Past the 26th column this stub labels a column C plus its number, such as C27, and
            // it ignores ColumnHeader.AutoText, unlike Spread, whose letter headings go on AA, AB.
            return l ?? (c < 26 ? ((char)('A' + c)).ToString() : "C" + (c + 1));
        }

        internal string RowLabel(int r)
        {
            string l = Rows.Peek(r)?.Label;
            return l ?? (RowHeader.AutoText == HeaderAutoText.Blank ? "" : (r + 1).ToString());
        }
    }

    public class SheetViewCollection : List<SheetView>
    {
        readonly FpSpread owner;
        internal SheetViewCollection(FpSpread owner) { this.owner = owner; }
        public new void AddRange(IEnumerable<SheetView> sheets) { base.AddRange(sheets); owner.ShowSheet(); }
        public new void Add(SheetView sheet) { base.Add(sheet); owner.ShowSheet(); }
    }

    public class FpSpread : Control, ISupportInitialize
    {
        readonly DataGridView grid = new DataGridView
        {
            Dock = DockStyle.Fill, VirtualMode = true, AllowUserToAddRows = false, AllowUserToDeleteRows = false,
            AllowUserToResizeRows = false, RowHeadersWidth = 40, SelectionMode = DataGridViewSelectionMode.CellSelect,
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize, BackgroundColor = SystemColors.Window
        };
        readonly ToolStrip tabs = new ToolStrip { Dock = DockStyle.Bottom, GripStyle = ToolStripGripStyle.Hidden, Visible = false };
        SheetView shown;
        int active;
        ScrollBarPolicy hPolicy, vPolicy;
        TabStripPolicy tabPolicy;

        public FpSpread()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
            Sheets = new SheetViewCollection(this);
            grid.RowTemplate.Height = 20;
            Controls.Add(grid);
            Controls.Add(tabs);
            grid.CellValueNeeded += (s, e) => { if (shown != null) e.Value = shown.Cells[e.RowIndex, e.ColumnIndex].Text; };
            grid.CellValuePushed += (s, e) => { if (shown != null) shown.Cells[e.RowIndex, e.ColumnIndex].Text = Convert.ToString(e.Value); };
            grid.RowPostPaint += (s, e) =>
            {
                if (shown == null || !grid.RowHeadersVisible) return;
                var r = new Rectangle(e.RowBounds.Left, e.RowBounds.Top, grid.RowHeadersWidth, e.RowBounds.Height);
                TextRenderer.DrawText(e.Graphics, shown.RowLabel(e.RowIndex), grid.Font, r, grid.RowHeadersDefaultCellStyle.ForeColor,
                    TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
            };
        }

        public SheetViewCollection Sheets { get; }
        public SheetView ActiveSheet { get { return active < Sheets.Count ? Sheets[active] : null; } }
        public int ActiveSheetIndex { get { return active; } set { active = value; ShowSheet(); } }
        public string About { get; set; }
        /// <summary>
        /// AllowUserZoom, EditModeReplace and TextTipAppearance are only stored in this stub,
        /// unlike Spread, where they let the user zoom, make typing replace a cell's text and style
        /// the text tips.
        /// </summary>
        public bool AllowUserZoom { get; set; }
        public bool EditModeReplace { get; set; }
        public TipAppearance TextTipAppearance { get; set; }
        public ScrollBarPolicy HorizontalScrollBarPolicy { get { return hPolicy; } set { hPolicy = value; Scrolls(); } }
        public ScrollBarPolicy VerticalScrollBarPolicy { get { return vPolicy; } set { vPolicy = value; Scrolls(); } }
        public TabStripPolicy TabStripPolicy { get { return tabPolicy; } set { tabPolicy = value; ShowSheet(); } }

        public void BeginInit() { }
        public void EndInit() { ShowSheet(); }

        void Scrolls()
        {
            grid.ScrollBars = (hPolicy == ScrollBarPolicy.Never ? ScrollBars.None : ScrollBars.Horizontal) | (vPolicy == ScrollBarPolicy.Never ? ScrollBars.None : ScrollBars.Vertical);
        }

        internal void ShowSheet()
        {
            if (shown != null) shown.Changed -= Sync;
            shown = ActiveSheet;
            if (shown != null) shown.Changed += Sync;
            tabs.Items.Clear();
            for (int i = 0; i < Sheets.Count; i++)
            {
                int index = i;
                tabs.Items.Add(new ToolStripButton(Sheets[i].SheetName, null, (s, e) => ActiveSheetIndex = index) { Checked = i == active });
            }
            tabs.Visible = tabPolicy == TabStripPolicy.Always || (tabPolicy == TabStripPolicy.AsNeeded && Sheets.Count > 1);
            grid.Columns.Clear();
            Sync();
        }

        void Sync()
        {
            var s = shown;
            if (s == null) { grid.Columns.Clear(); return; }
            if (grid.ColumnCount != s.ColumnCount)
            {
                grid.Columns.Clear();
                for (int c = 0; c < s.ColumnCount; c++) grid.Columns.Add(new DataGridViewTextBoxColumn { SortMode = DataGridViewColumnSortMode.NotSortable });
            }
            for (int c = 0; c < s.ColumnCount; c++)
            {
                var col = grid.Columns[c];
                var sc = s.Columns.Peek(c);
                col.HeaderText = s.ColumnLabel(c);
                col.Width = Math.Max(5, (int)(sc?.Width ?? 60));
                col.ReadOnly = sc?.Locked ?? false;
                col.DefaultCellStyle.Alignment = sc?.CellType is NumberCellType ? DataGridViewContentAlignment.MiddleRight : DataGridViewContentAlignment.MiddleLeft;
            }
            grid.ColumnHeadersVisible = s.ColumnHeader.Visible;
            grid.RowHeadersVisible = s.RowHeader.Visible;
            int rows = s.ColumnCount == 0 ? 0 : s.RowCount;
            if (grid.RowCount != rows) grid.RowCount = rows;
            for (int r = 0; r < rows; r++)
            {
                // A row height of zero or less is treated as unset, and such a row keeps the
                // 20-pixel template height set in the constructor.
                int h = (int)(s.Rows.Peek(r)?.Height ?? 0);
                if (h > 0 && grid.Rows[r].Height != h) grid.Rows[r].Height = h;
            }
            grid.Invalidate();
        }
    }
}
