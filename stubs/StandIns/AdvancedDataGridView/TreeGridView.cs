// Stand-in for the AdvancedDataGridView control library (TreeGridView, TreeGridNode,
// TreeGridColumn, TreeGridCell), not available here: a DataGridView whose rows are tree nodes.
// Every node added under an attached node gets its row at once (so its Cells, by index or column
// name, work at once); a collapsed node hides its descendants' rows. The tree column draws the
// indentation, the +/- glyph (a click on it expands or collapses) and the node's image.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace AdvancedDataGridView
{
    public class TreeGridView : DataGridView
    {
        internal const int IndentWidth = 16;
        internal const int GlyphSize = 9;

        private readonly TreeGridNode _root;

        public TreeGridView()
        {
            _root = new TreeGridNode(this);
            RowTemplate = new TreeGridNode();
            AllowUserToAddRows = false;
        }

        /// <summary>The top-level nodes.</summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public TreeGridNodeCollection Nodes { get { return _root.Nodes; } }

        /// <summary>Images for the nodes' ImageIndex.</summary>
        public ImageList ImageList { get; set; }

        /// <summary>The node of the current row, or Nothing.</summary>
        [Browsable(false)]
        public TreeGridNode CurrentNode { get { return CurrentRow as TreeGridNode; } }

        public event EventHandler<ExpandingEventArgs> NodeExpanding;
        public event EventHandler<ExpandedEventArgs> NodeExpanded;
        public event EventHandler<CollapsingEventArgs> NodeCollapsing;
        public event EventHandler<CollapsedEventArgs> NodeCollapsed;

        internal bool RaiseExpanding(TreeGridNode node)
        {
            ExpandingEventArgs e = new ExpandingEventArgs(node);
            if (NodeExpanding != null) NodeExpanding(this, e);
            return !e.Cancel;
        }

        internal void RaiseExpanded(TreeGridNode node)
        {
            if (NodeExpanded != null) NodeExpanded(this, new ExpandedEventArgs(node));
        }

        internal bool RaiseCollapsing(TreeGridNode node)
        {
            CollapsingEventArgs e = new CollapsingEventArgs(node);
            if (NodeCollapsing != null) NodeCollapsing(this, e);
            return !e.Cancel;
        }

        internal void RaiseCollapsed(TreeGridNode node)
        {
            if (NodeCollapsed != null) NodeCollapsed(this, new CollapsedEventArgs(node));
        }

        /// <summary>Puts the node's row (and its descendants' rows) into the grid right after the
        /// rows of the nodes before it under the same parent.</summary>
        internal void AttachNode(TreeGridNode node)
        {
            if (node.DataGridView != null) return;
            TreeGridNode parent = node.ParentInternal;
            int index;
            int pos = parent.Nodes.IndexOf(node);
            if (pos > 0) index = parent.Nodes[pos - 1].LastRowIndex + 1;
            else index = parent.IsRoot ? 0 : parent.Index + 1;
            if (node.Cells.Count == 0) node.CreateCells(this);
            node.ApplyPendingValues();
            Rows.Insert(index, node);
            node.Visible = parent.IsRoot || (parent.IsExpanded && parent.Visible);
            foreach (TreeGridNode child in node.Nodes) AttachNode(child);
        }

        internal void DetachNode(TreeGridNode node)
        {
            foreach (TreeGridNode child in node.Nodes) DetachNode(child);
            if (node.DataGridView == this) Rows.Remove(node);
        }

        internal void ClearNodes()
        {
            Rows.Clear();
        }

        /// <summary>The selected cells of the shown rows (collapsed nodes' rows are left out) as
        /// tab-separated text and CSV, column headers first when every shown row is copied (or
        /// always, by ClipboardCopyMode).</summary>
        public override DataObject GetClipboardContent()
        {
            if (ClipboardCopyMode == DataGridViewClipboardCopyMode.Disable)
                throw new NotSupportedException("ClipboardCopyMode is Disable.");
            List<DataGridViewRow> shown = new List<DataGridViewRow>();
            foreach (DataGridViewRow r in Rows) if (r.Visible) shown.Add(r);
            List<DataGridViewRow> rows = shown.FindAll(r => RowHasSelection(r));
            if (rows.Count == 0) return null;
            List<DataGridViewColumn> cols = new List<DataGridViewColumn>();
            foreach (DataGridViewColumn c in Columns)
                if (c.Visible && rows.Exists(r => r.Cells[c.Index].Selected)) cols.Add(c);
            cols.Sort((a, b) => a.DisplayIndex.CompareTo(b.DisplayIndex));
            // Column headers are added here whenever every shown row has a selected cell, and row
            // header text is never added. The Windows Forms DataGridView instead adds header text
            // under EnableWithAutoHeaderText only when SelectionMode is RowHeaderSelect or
            // ColumnHeaderSelect and a header is selected, and its EnableAlwaysIncludeHeaderText
            // also copies row header text.
            bool headers = ClipboardCopyMode == DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
                || (ClipboardCopyMode == DataGridViewClipboardCopyMode.EnableWithAutoHeaderText && rows.Count == shown.Count);
            System.Text.StringBuilder text = new System.Text.StringBuilder();
            System.Text.StringBuilder csv = new System.Text.StringBuilder();
            if (headers)
            {
                text.Append(string.Join("\t", cols.ConvertAll(c => c.HeaderText).ToArray())).Append("\r\n");
                csv.Append(string.Join(",", cols.ConvertAll(c => Csv(c.HeaderText)).ToArray())).Append("\r\n");
            }
            foreach (DataGridViewRow r in rows)
            {
                List<string> cells = cols.ConvertAll(c => r.Cells[c.Index].Selected ? Convert.ToString(r.Cells[c.Index].FormattedValue) : "");
                text.Append(string.Join("\t", cells.ToArray())).Append("\r\n");
                csv.Append(string.Join(",", cells.ConvertAll(Csv).ToArray())).Append("\r\n");
            }
            // Only Text, UnicodeText and CommaSeparatedValue are set on this object, while the
            // Windows Forms DataGridView also puts an Html format on the object it returns.
            DataObject data = new DataObject();
            data.SetData(DataFormats.Text, text.ToString());
            data.SetData(DataFormats.UnicodeText, text.ToString());
            data.SetData(DataFormats.CommaSeparatedValue, csv.ToString());
            return data;
        }

        private static bool RowHasSelection(DataGridViewRow r)
        {
            foreach (DataGridViewCell c in r.Cells) if (c.Selected) return true;
            return false;
        }

        private static string Csv(string s)
        {
            s = s ?? "";
            return s.IndexOfAny(new[] { ',', '"', '\r', '\n' }) >= 0 ? "\"" + s.Replace("\"", "\"\"") + "\"" : s;
        }

        /// <summary>A click on a node's +/- glyph expands or collapses it.</summary>
        protected override void OnCellMouseDown(DataGridViewCellMouseEventArgs e)
        {
            if (e.RowIndex >= 0 && e.ColumnIndex >= 0 && Columns[e.ColumnIndex] is TreeGridColumn && e.Button == MouseButtons.Left)
            {
                TreeGridNode node = Rows[e.RowIndex] as TreeGridNode;
                if (node != null && node.HasChildren)
                {
                    int glyphLeft = (node.Level - 1) * IndentWidth + 2;
                    if (e.X >= glyphLeft && e.X <= glyphLeft + GlyphSize + 4)
                    {
                        if (node.IsExpanded) node.Collapse(); else node.Expand();
                        return;
                    }
                }
            }
            base.OnCellMouseDown(e);
        }

        /// <summary>Right and Left arrows (or + and -) expand and collapse the current node.</summary>
        protected override bool ProcessDataGridViewKey(KeyEventArgs e)
        {
            TreeGridNode node = CurrentNode;
            if (node != null && node.HasChildren)
            {
                if ((e.KeyCode == Keys.Right || e.KeyCode == Keys.Add) && !node.IsExpanded) { node.Expand(); return true; }
                if ((e.KeyCode == Keys.Left || e.KeyCode == Keys.Subtract) && node.IsExpanded) { node.Collapse(); return true; }
            }
            return base.ProcessDataGridViewKey(e);
        }
    }

    /// <summary>A row of the tree. Nodes holds its children; Level is 1 for a top-level node.</summary>
    public class TreeGridNode : DataGridViewRow
    {
        private readonly TreeGridNodeCollection _nodes;
        private readonly TreeGridView _rootOf;
        private TreeGridNode _parent;
        private bool _expanded;
        private object[] _pendingValues;
        private int _imageIndex = -1;

        public TreeGridNode()
        {
            _nodes = new TreeGridNodeCollection(this);
        }

        internal TreeGridNode(TreeGridView rootOf) : this()
        {
            _rootOf = rootOf;
            _expanded = true;
        }

        internal bool IsRoot { get { return _rootOf != null; } }
        internal TreeGridNode ParentInternal { get { return _parent; } set { _parent = value; } }

        /// <summary>The grid the node belongs to (through its ancestors), attached or not.</summary>
        internal TreeGridView Grid
        {
            get
            {
                TreeGridNode n = this;
                while (n._parent != null) n = n._parent;
                return n._rootOf;
            }
        }

        [Browsable(false)]
        public TreeGridNodeCollection Nodes { get { return _nodes; } }

        /// <summary>The parent node; Nothing for a top-level node.</summary>
        [Browsable(false)]
        public TreeGridNode Parent { get { return _parent == null || _parent.IsRoot ? null : _parent; } }

        [Browsable(false)]
        public int Level
        {
            get
            {
                int level = 0;
                for (TreeGridNode n = this; n != null && !n.IsRoot; n = n._parent) level++;
                return level;
            }
        }

        [Browsable(false)]
        public bool HasChildren { get { return _nodes.Count > 0; } }

        [Browsable(false)]
        public bool IsExpanded { get { return _expanded; } }

        public bool IsFirstSibling { get { return _parent != null && _parent.Nodes.IndexOf(this) == 0; } }
        public bool IsLastSibling { get { return _parent != null && _parent.Nodes.IndexOf(this) == _parent.Nodes.Count - 1; } }

        /// <summary>Index in ImageList of the image drawn before the text; -1 for none (then the
        /// column's DefaultNodeImage is drawn, if any).</summary>
        public int ImageIndex
        {
            get { return _imageIndex; }
            set { _imageIndex = value; if (DataGridView != null) DataGridView.InvalidateRow(Index); }
        }

        /// <summary>An image of its own, drawn instead of ImageIndex's.</summary>
        public Image Image { get; set; }

        /// <summary>The row index of this node's last descendant (its own when it has none).</summary>
        internal int LastRowIndex
        {
            get
            {
                TreeGridNode n = this;
                while (n._nodes.Count > 0) n = n._nodes[n._nodes.Count - 1];
                return n.Index;
            }
        }

        internal void SetNodeValues(object[] values)
        {
            if (values == null || values.Length == 0) return;
            if (Cells.Count > 0) SetValues2(values);
            else _pendingValues = values;
        }

        private void SetValues2(object[] values)
        {
            for (int i = 0; i < values.Length && i < Cells.Count; i++) Cells[i].Value = values[i];
        }

        internal void ApplyPendingValues()
        {
            if (_pendingValues != null && Cells.Count > 0)
            {
                SetValues2(_pendingValues);
                _pendingValues = null;
            }
        }

        /// <summary>Shows the children's rows (and theirs, where expanded). False if an
        /// expanding handler cancelled.</summary>
        public virtual bool Expand()
        {
            if (_expanded) return true;
            TreeGridView g = Grid;
            if (g != null && !g.RaiseExpanding(this)) return false;
            _expanded = true;
            UpdateChildrenVisibility();
            if (g != null) g.RaiseExpanded(this);
            return true;
        }

        /// <summary>Hides all descendants' rows. False if a collapsing handler cancelled.</summary>
        public virtual bool Collapse()
        {
            if (!_expanded) return true;
            TreeGridView g = Grid;
            if (g != null && !g.RaiseCollapsing(this)) return false;
            _expanded = false;
            UpdateChildrenVisibility();
            if (g != null) g.RaiseCollapsed(this);
            return true;
        }

        private void UpdateChildrenVisibility()
        {
            bool show = _expanded && (IsRoot || DataGridView == null || Visible);
            foreach (TreeGridNode child in _nodes)
            {
                if (child.DataGridView != null) child.Visible = show;
                child.UpdateChildrenVisibility();
            }
            if (DataGridView != null && Index >= 0) DataGridView.InvalidateRow(Index);
        }

        public override object Clone()
        {
            TreeGridNode n = new TreeGridNode();
            n.DefaultCellStyle = DefaultCellStyle;
            n.Height = Height;
            n.MinimumHeight = MinimumHeight;
            n.ReadOnly = ReadOnly;
            n.Resizable = Resizable;
            n.Tag = Tag;
            n._imageIndex = _imageIndex;
            n.Image = Image;
            return n;
        }

        public override string ToString()
        {
            return "TreeGridNode { Level=" + Level + ", Index=" + Index + " }";
        }
    }

    /// <summary>The children of a node (or the grid's top-level nodes).</summary>
    public class TreeGridNodeCollection : IList<TreeGridNode>, IList
    {
        private readonly TreeGridNode _owner;
        private readonly List<TreeGridNode> _list = new List<TreeGridNode>();

        internal TreeGridNodeCollection(TreeGridNode owner) { _owner = owner; }

        public int Count { get { return _list.Count; } }

        public TreeGridNode this[int index]
        {
            get { return _list[index]; }
            set { throw new NotSupportedException(); }
        }

        /// <summary>Adds a node whose cells take the given values in column order.</summary>
        public TreeGridNode Add(params object[] values)
        {
            TreeGridNode node = new TreeGridNode();
            Add(node);
            node.SetNodeValues(values);
            return node;
        }

        public TreeGridNode Add(string text)
        {
            return Add(new object[] { text });
        }

        public void Add(TreeGridNode node)
        {
            Insert(_list.Count, node);
        }

        public void Insert(int index, TreeGridNode node)
        {
            if (node.ParentInternal != null) node.ParentInternal.Nodes.Remove(node);
            node.ParentInternal = _owner;
            _list.Insert(index, node);
            TreeGridView g = _owner.Grid;
            if (g != null && (_owner.IsRoot || _owner.DataGridView != null)) g.AttachNode(node);
        }

        public bool Remove(TreeGridNode node)
        {
            if (!_list.Contains(node)) return false;
            TreeGridView g = _owner.Grid;
            if (g != null) g.DetachNode(node);
            _list.Remove(node);
            node.ParentInternal = null;
            return true;
        }

        public void RemoveAt(int index) { Remove(_list[index]); }

        public void Clear()
        {
            TreeGridView g = _owner.Grid;
            if (_owner.IsRoot && g != null) g.ClearNodes();
            else if (g != null) foreach (TreeGridNode n in _list) g.DetachNode(n);
            foreach (TreeGridNode n in _list) n.ParentInternal = null;
            _list.Clear();
        }

        public int IndexOf(TreeGridNode node) { return _list.IndexOf(node); }
        public bool Contains(TreeGridNode node) { return _list.Contains(node); }
        public void CopyTo(TreeGridNode[] array, int arrayIndex) { _list.CopyTo(array, arrayIndex); }
        public bool IsReadOnly { get { return false; } }
        public IEnumerator<TreeGridNode> GetEnumerator() { return _list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return _list.GetEnumerator(); }

        int IList.Add(object value) { Add((TreeGridNode)value); return _list.Count - 1; }
        bool IList.Contains(object value) { return _list.Contains(value as TreeGridNode); }
        int IList.IndexOf(object value) { return _list.IndexOf(value as TreeGridNode); }
        void IList.Insert(int index, object value) { Insert(index, (TreeGridNode)value); }
        void IList.Remove(object value) { Remove((TreeGridNode)value); }
        bool IList.IsFixedSize { get { return false; } }
        object IList.this[int index] { get { return _list[index]; } set { throw new NotSupportedException(); } }
        void ICollection.CopyTo(Array array, int index) { ((ICollection)_list).CopyTo(array, index); }
        bool ICollection.IsSynchronized { get { return false; } }
        object ICollection.SyncRoot { get { return this; } }
    }

    /// <summary>The column that draws the tree: indentation, +/- glyph and node image.</summary>
    public class TreeGridColumn : DataGridViewTextBoxColumn
    {
        public TreeGridColumn()
        {
            CellTemplate = new TreeGridCell();
        }

        /// <summary>Drawn before the text of nodes that have no image of their own.</summary>
        public Image DefaultNodeImage { get; set; }

        public override object Clone()
        {
            TreeGridColumn c = (TreeGridColumn)base.Clone();
            c.DefaultNodeImage = DefaultNodeImage;
            return c;
        }
    }

    public class TreeGridCell : DataGridViewTextBoxCell
    {
        protected override void Paint(Graphics graphics, Rectangle clipBounds, Rectangle cellBounds, int rowIndex,
            DataGridViewElementStates cellState, object value, object formattedValue, string errorText,
            DataGridViewCellStyle cellStyle, DataGridViewAdvancedBorderStyle advancedBorderStyle, DataGridViewPaintParts paintParts)
        {
            TreeGridNode node = OwningRow as TreeGridNode;
            if (node == null || DataGridView == null)
            {
                base.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts);
                return;
            }
            base.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle,
                paintParts & ~DataGridViewPaintParts.ContentForeground);
            if ((paintParts & DataGridViewPaintParts.ContentForeground) == 0) return;

            int x = cellBounds.X + (node.Level - 1) * TreeGridView.IndentWidth + 2;
            int gy = cellBounds.Y + (cellBounds.Height - TreeGridView.GlyphSize) / 2;
            bool selected = (cellState & DataGridViewElementStates.Selected) != 0;
            Color fore = selected ? cellStyle.SelectionForeColor : cellStyle.ForeColor;
            if (node.HasChildren)
            {
                Rectangle box = new Rectangle(x, gy, TreeGridView.GlyphSize - 1, TreeGridView.GlyphSize - 1);
                using (Pen pen = new Pen(fore))
                {
                    graphics.DrawRectangle(pen, box);
                    int mid = box.Y + box.Height / 2;
                    graphics.DrawLine(pen, box.X + 2, mid, box.Right - 2, mid);
                    if (!node.IsExpanded)
                    {
                        int cx = box.X + box.Width / 2;
                        graphics.DrawLine(pen, cx, box.Y + 2, cx, box.Bottom - 2);
                    }
                }
            }
            x += TreeGridView.GlyphSize + 4;

            Image img = node.Image;
            TreeGridView grid = DataGridView as TreeGridView;
            if (img == null && grid != null && grid.ImageList != null && node.ImageIndex >= 0 && node.ImageIndex < grid.ImageList.Images.Count)
                img = grid.ImageList.Images[node.ImageIndex];
            TreeGridColumn column = OwningColumn as TreeGridColumn;
            if (img == null && column != null) img = column.DefaultNodeImage;
            if (img != null)
            {
                int h = Math.Min(img.Height, cellBounds.Height - 2);
                int w = img.Height > 0 ? img.Width * h / img.Height : img.Width;
                graphics.DrawImage(img, new Rectangle(x, cellBounds.Y + (cellBounds.Height - h) / 2, w, h));
                x += w + 2;
            }

            Rectangle textBounds = new Rectangle(x, cellBounds.Y, Math.Max(0, cellBounds.Right - x - 2), cellBounds.Height);
            TextRenderer.DrawText(graphics, Convert.ToString(formattedValue), cellStyle.Font, textBounds, fore,
                TextFormatFlags.VerticalCenter | TextFormatFlags.Left | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
        }
    }

    public class TreeGridNodeEventBase : EventArgs
    {
        public TreeGridNodeEventBase(TreeGridNode node) { Node = node; }
        public TreeGridNode Node { get; private set; }
    }

    public class ExpandingEventArgs : TreeGridNodeEventBase
    {
        public ExpandingEventArgs(TreeGridNode node) : base(node) { }
        public bool Cancel { get; set; }
    }

    public class ExpandedEventArgs : TreeGridNodeEventBase
    {
        public ExpandedEventArgs(TreeGridNode node) : base(node) { }
    }

    public class CollapsingEventArgs : TreeGridNodeEventBase
    {
        public CollapsingEventArgs(TreeGridNode node) : base(node) { }
        public bool Cancel { get; set; }
    }

    public class CollapsedEventArgs : TreeGridNodeEventBase
    {
        public CollapsedEventArgs(TreeGridNode node) : base(node) { }
    }
}
