// Stand-in for System.Windows.Forms.DataVisualization (namespace ...Charting): the chart control of the
// chart windows (frmFacturacionRecibidaAnual, frmIndicadorMotivosSaldoMeses,
// frmIndicadorUnidadesProducidasProcesoMeses). Mono's assembly of that name makes ChartAreas without axes
// and throws NotImplementedException when an element is added to a chart. Only the members the program
// calls: a chart of areas, legends, series and titles, bound to a DataSource (a DataTable/DataView or a
// list) through each series' XValueMember and YValueMembers, drawn as columns (lines for the line types)
// with the titles on top and the legend at the right, and printed through System.Drawing.Printing.
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;

namespace System.Windows.Forms.DataVisualization.Charting
{
    public enum SeriesChartType
    {
        Point, FastPoint, Bubble, Line, Spline, StepLine, FastLine, Bar, StackedBar, StackedBar100, Column,
        StackedColumn, StackedColumn100, Area, SplineArea, StackedArea, StackedArea100, Pie, Doughnut, Stock,
        Candlestick, Range, SplineRange, RangeBar, RangeColumn, Radar, Polar, ErrorBar, BoxPlot, Renko,
        ThreeLineBreak, Kagi, PointAndFigure, Funnel, Pyramid
    }

    public enum IntervalAutoMode
    {
        FixedCount,
        VariableCount
    }

    /// <summary>An element of a chart found by its name in the chart's collections.</summary>
    public abstract class ChartNamedElement
    {
        public virtual string Name { get; set; } = "";
    }

    public class ChartNamedElementCollection<T> : Collection<T> where T : ChartNamedElement
    {
        /// <summary>The element of that name; an unknown name is an error, as in the chart's own collections.</summary>
        public T this[string name]
        {
            get
            {
                foreach (T e in this)
                    if (e.Name == name) return e;
                throw new ArgumentException("No hay ningún elemento con el nombre '" + name + "'.");
            }
        }
    }

    public class ChartAreaCollection : ChartNamedElementCollection<ChartArea> { }
    public class LegendCollection : ChartNamedElementCollection<Legend> { }
    public class SeriesCollection : ChartNamedElementCollection<Series> { }
    public class TitleCollection : ChartNamedElementCollection<Title> { }

    public class Axis
    {
        public string Title { get; set; } = "";
        public IntervalAutoMode IntervalAutoMode { get; set; }
    }

    public class ChartArea : ChartNamedElement
    {
        public Axis AxisX { get; set; } = new Axis();
        public Axis AxisY { get; set; } = new Axis();
    }

    public class Legend : ChartNamedElement { }

    public class Title : ChartNamedElement
    {
        public Title() { }
        public Title(string text) { Text = text; }
        public string Text { get; set; } = "";
    }

    public class DataPointCustomProperties : ChartNamedElement
    {
        public Color Color { get; set; } = Color.Empty;
        /// <summary>
        /// CustomProperties is kept but ignored by the drawing here, whereas the library applies
        /// these settings, such as PointWidth, to the series.
        /// </summary>
        public string CustomProperties { get; set; } = "";
        public string LegendText { get; set; } = "";
    }

    public class Series : DataPointCustomProperties
    {
        public override string Name { get; set; } = "";
        /// <summary>
        /// Neither ChartArea nor Legend is read: every series is drawn in the first chart area and
        /// listed in the one legend, unlike the library, which places each series in the area and
        /// legend of those names.
        /// </summary>
        public string ChartArea { get; set; } = "";
        public string Legend { get; set; } = "";
        public SeriesChartType ChartType { get; set; } = SeriesChartType.Column;
        public string XValueMember { get; set; } = "";
        public string YValueMembers { get; set; } = "";
    }

    /// <summary>Prints the chart as it is drawn on screen, fitted to the page's margins.</summary>
    public class PrintingManager
    {
        private readonly Chart _chart;

        internal PrintingManager(Chart chart) { _chart = chart; }

        public void Print(bool showPrintDialog)
        {
            using (PrintDocument documento = new PrintDocument())
            {
                documento.DocumentName = _chart.Name;
                documento.PrintPage += (s, e) => _chart.Dibujar(e.Graphics, e.MarginBounds);
                if (showPrintDialog)
                {
                    using (PrintDialog dlg = new PrintDialog())
                    {
                        dlg.Document = documento;
                        if (dlg.ShowDialog() != DialogResult.OK) return;
                    }
                }
                documento.Print();
            }
        }
    }

    public class Chart : Control
    {
        private static readonly Color[] Paleta = { Color.SteelBlue, Color.Orange, Color.ForestGreen, Color.Firebrick, Color.MediumPurple, Color.Sienna, Color.HotPink, Color.Gray };
        private object _dataSource;

        public Chart()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
            BackColor = Color.White;
            ChartAreas = new ChartAreaCollection();
            Legends = new LegendCollection();
            Series = new SeriesCollection();
            Titles = new TitleCollection();
            Printing = new PrintingManager(this);
        }

        public ChartAreaCollection ChartAreas { get; private set; }
        public LegendCollection Legends { get; private set; }
        public SeriesCollection Series { get; private set; }
        public TitleCollection Titles { get; private set; }
        public PrintingManager Printing { get; private set; }

        public object DataSource
        {
            get { return _dataSource; }
            set { _dataSource = value; Invalidate(); }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Dibujar(e.Graphics, ClientRectangle);
        }

        /// <summary>The rows of the data source: a DataTable's view, a DataView, or any list.</summary>
        private IEnumerable Filas()
        {
            object origen = _dataSource;
            if (origen is DataSet && ((DataSet)origen).Tables.Count > 0) origen = ((DataSet)origen).Tables[0];
            if (origen is DataTable) return ((DataTable)origen).DefaultView;
            return origen as IEnumerable ?? new object[0];
        }

        private static object Valor(object fila, string miembro)
        {
            if (string.IsNullOrEmpty(miembro)) return null;
            if (fila is DataRowView) return ((DataRowView)fila).Row[miembro];
            if (fila is DataRow) return ((DataRow)fila)[miembro];
            PropertyDescriptor p = TypeDescriptor.GetProperties(fila)[miembro];
            return p == null ? null : p.GetValue(fila);
        }

        /// <summary>Draws titles, legend, axes and the bound series into the given rectangle.</summary>
        internal void Dibujar(Graphics g, Rectangle r)
        {
            g.SmoothingMode = SmoothingMode.AntiAlias;
            g.FillRectangle(Brushes.White, r);
            if (r.Width < 40 || r.Height < 40) return;

            // The points of each series, by category (the X values in the order they first come).
            List<string> categorias = new List<string>();
            List<Dictionary<string, double>> puntos = new List<Dictionary<string, double>>();
            foreach (Series s in Series)
            {
                Dictionary<string, double> valores = new Dictionary<string, double>();
                int n = 0;
                foreach (object fila in Filas())
                {
                    n++;
                    object x = string.IsNullOrEmpty(s.XValueMember) ? n : Valor(fila, s.XValueMember);
                    // Only the first name in YValueMembers is bound; the library binds all of
                    // them, for chart types that take several Y values per point.
                    object y = Valor(fila, (s.YValueMembers ?? "").Split(',')[0].Trim());
                    string cx = x == null || x is DBNull ? "" : Convert.ToString(x);
                    double vy = y == null || y is DBNull ? 0 : Convert.ToDouble(y);
                    if (!categorias.Contains(cx)) categorias.Add(cx);
                    // A repeated X value overwrites the earlier row's value, so each series keeps
                    // one value per category, whereas the library adds one data point per row.
                    valores[cx] = vy;
                }
                puntos.Add(valores);
            }

            using (Font letra = new Font(Font.FontFamily, 8f))
            using (Font letraTitulo = new Font(Font.FontFamily, 9f, FontStyle.Bold))
            {
                float arriba = r.Top + 4;
                foreach (Title t in Titles)
                {
                    SizeF tam = g.MeasureString(t.Text, letraTitulo, r.Width - 8);
                    g.DrawString(t.Text, letraTitulo, Brushes.Black, new RectangleF(r.Left + 4, arriba, r.Width - 8, tam.Height), new StringFormat { Alignment = StringAlignment.Center });
                    arriba += tam.Height + 4;
                }

                // The legend, at the right.
                float anchoLeyenda = 0;
                if (Legends.Count > 0 && Series.Count > 0)
                {
                    foreach (Series s in Series)
                        anchoLeyenda = Math.Max(anchoLeyenda, g.MeasureString(TextoLeyenda(s), letra).Width + 24);
                    float y = arriba + 4;
                    for (int i = 0; i < Series.Count; i++)
                    {
                        using (SolidBrush b = new SolidBrush(ColorSerie(i)))
                            g.FillRectangle(b, r.Right - anchoLeyenda, y + 2, 12, 10);
                        g.DrawString(TextoLeyenda(Series[i]), letra, Brushes.Black, r.Right - anchoLeyenda + 16, y);
                        y += letra.GetHeight(g) + 4;
                    }
                }

                // The plot area and its axes.
                ChartArea area = ChartAreas.Count > 0 ? ChartAreas[0] : new ChartArea();
                double max = 0, min = 0;
                foreach (Dictionary<string, double> v in puntos)
                    foreach (double d in v.Values) { max = Math.Max(max, d); min = Math.Min(min, d); }
                if (max == min) max = min + 1;
                float izq = r.Left + 70, der = r.Right - anchoLeyenda - 10, sup = arriba + 6, inf = r.Bottom - 40;
                if (der - izq < 20 || inf - sup < 20) return;
                Func<double, float> posY = d => (float)(inf - (d - min) / (max - min) * (inf - sup));
                for (int i = 0; i <= 5; i++)
                {
                    double d = min + (max - min) * i / 5;
                    float y = posY(d);
                    g.DrawLine(Pens.Gainsboro, izq, y, der, y);
                    string texto = d.ToString("#,##0.##");
                    SizeF tam = g.MeasureString(texto, letra);
                    g.DrawString(texto, letra, Brushes.Black, izq - tam.Width - 2, y - tam.Height / 2);
                }
                g.DrawLine(Pens.Black, izq, sup, izq, inf);
                g.DrawLine(Pens.Black, izq, posY(0), der, posY(0));
                if (!string.IsNullOrEmpty(area.AxisY.Title))
                    g.DrawString(area.AxisY.Title, letra, Brushes.Black, r.Left + 2, sup);
                if (!string.IsNullOrEmpty(area.AxisX.Title))
                    g.DrawString(area.AxisX.Title, letra, Brushes.Black, (izq + der) / 2, r.Bottom - 14);

                if (categorias.Count == 0) return;
                float grupo = (der - izq) / categorias.Count;
                for (int c = 0; c < categorias.Count; c++)
                {
                    SizeF tam = g.MeasureString(categorias[c], letra);
                    g.DrawString(categorias[c], letra, Brushes.Black, izq + grupo * c + (grupo - tam.Width) / 2, inf + 4);
                }
                int columnas = 0;
                foreach (Series s in Series) if (!EsLinea(s.ChartType)) columnas++;
                float ancho = grupo * 0.8f / Math.Max(1, columnas);
                int columna = 0;
                for (int i = 0; i < Series.Count; i++)
                {
                    using (SolidBrush b = new SolidBrush(ColorSerie(i)))
                    using (Pen p = new Pen(ColorSerie(i), 2))
                    {
                        // Only Line, Spline, StepLine and FastLine are drawn as lines, with
                        // splines and steps as straight segments. Every other type, Pie, Bar and
                        // Area included, is drawn as vertical columns, where the library draws
                        // each type as its own shape.
                        if (EsLinea(Series[i].ChartType))
                        {
                            List<PointF> linea = new List<PointF>();
                            for (int c = 0; c < categorias.Count; c++)
                                if (puntos[i].ContainsKey(categorias[c])) linea.Add(new PointF(izq + grupo * c + grupo / 2, posY(puntos[i][categorias[c]])));
                            if (linea.Count > 1) g.DrawLines(p, linea.ToArray());
                            foreach (PointF q in linea) g.FillEllipse(b, q.X - 3, q.Y - 3, 6, 6);
                        }
                        else
                        {
                            for (int c = 0; c < categorias.Count; c++)
                            {
                                if (!puntos[i].ContainsKey(categorias[c])) continue;
                                float y0 = posY(0), y1 = posY(puntos[i][categorias[c]]);
                                g.FillRectangle(b, izq + grupo * c + grupo * 0.1f + ancho * columna, Math.Min(y0, y1), Math.Max(1, ancho - 1), Math.Abs(y1 - y0));
                            }
                            columna++;
                        }
                    }
                }
            }
        }

        private static bool EsLinea(SeriesChartType tipo)
        {
            return tipo == SeriesChartType.Line || tipo == SeriesChartType.Spline || tipo == SeriesChartType.StepLine || tipo == SeriesChartType.FastLine;
        }

        private static string TextoLeyenda(Series s)
        {
            return string.IsNullOrEmpty(s.LegendText) ? s.Name : s.LegendText;
        }

        private Color ColorSerie(int i)
        {
            Color c = Series[i].Color;
            return c.IsEmpty ? Paleta[i % Paleta.Length] : c;
        }
    }
}
