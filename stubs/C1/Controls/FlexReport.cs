// Stand-in for the ComponentOne FlexReport / FlexViewer (C1.Win.FlexReport, C1.Win.FlexViewer, C1.Win.C1Document),
// written from how 019 (frmVisualizzaReport) and 028 (VisualizzaReport) use them: a report definition is loaded
// from a .flxr XML document, filled from its data source through SqlClient and shown in a viewer (print preview
// with print and zoom buttons).
//
// The .flxr reading of this stand-in (plainest working form; anything else in the file is ignored):
//   <Reports>
//     <Report>
//       <Name>rptName</Name>                     the name that Load(xml, reportName) picks
//       <Title>text</Title>                      optional; first header line (else the "Title" parameter)
//       <Header>[Title] - [Program]</Header>     optional; header line, [Param] replaced by parameter values
//       <DataSources><DataSource>
//         <ConnectionString>...</ConnectionString>  OLE DB keys (Provider, Auto Translate) are dropped, the rest
//         <RecordSource>SELECT ...</RecordSource>   goes to SqlClient
//       </DataSource></DataSources>
//       <Parameters><ReportParameter><Name>Title</Name><Value>..</Value></ReportParameter>...</Parameters>
//       <Fields><Field Name="column" Caption="Heading" Width="120" Format="N2" Align="Right" />...</Fields>
//                                                optional; default: every column of the result, as named
//     </Report>
//   </Reports>
// A parameter named ImagePath that holds an existing image file is drawn at the top left of each page.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.Common;
using System.Data.SqlClient;
using System.Drawing;
using System.Drawing.Printing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml;

namespace C1.Win.C1Document
{
    /// <summary>Something a viewer can show and print.</summary>
    public abstract class C1DocumentSource : Component
    {
        public abstract PrintDocument CreatePrintDocument();
        public abstract System.Collections.Generic.List<Image> RenderPages();
    }
}

namespace C1.Win.FlexReport
{
    public class ReportParameter
    {
        public string Name { get; set; }
        public object Value { get; set; }
    }

    public class ReportParameterCollection : IEnumerable<ReportParameter>
    {
        readonly List<ReportParameter> list = new List<ReportParameter>();
        public ReportParameter FindByName(string name) => list.FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase));
        public ReportParameter this[string name] => FindByName(name);
        public ReportParameter this[int index] => list[index];
        public int Count => list.Count;
        public ReportParameter Add(string name, object value = null) { var p = new ReportParameter { Name = name, Value = value }; list.Add(p); return p; }
        public void Clear() => list.Clear();
        public IEnumerator<ReportParameter> GetEnumerator() => list.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class DataSource
    {
        internal DataSource(C1FlexReport r) { ParentReport = r; }
        public C1FlexReport ParentReport { get; }
        public string ConnectionString { get; set; }
        public string RecordSource { get; set; }
        public object Recordset { get; set; }
    }

    public class ReportField
    {
        public string Name { get; set; }
        public string Caption { get; set; }
        public float Width { get; set; }
        public string Format { get; set; }
        public StringAlignment Align { get; set; } = StringAlignment.Near;
    }

    public class C1FlexReport : C1.Win.C1Document.C1DocumentSource
    {
        readonly List<ReportField> fields = new List<ReportField>();
        string header, title;
        DataTable data;

        public C1FlexReport() { DataSource = new DataSource(this); }
        public DataSource DataSource { get; }
        public ReportParameterCollection Parameters { get; } = new ReportParameterCollection();
        public string ReportName { get; set; }
        public CultureInfo Culture { get; set; } = CultureInfo.CurrentCulture;

        public void Load(string fileName, string reportName) { var x = new XmlDocument(); x.Load(fileName); Load(x, reportName); }

        public void Load(XmlDocument xml, string reportName)
        {
            var rep = xml.SelectNodes("/Reports/Report").Cast<XmlNode>().FirstOrDefault(n => string.Equals(n.SelectSingleNode("Name")?.InnerText?.Trim(), reportName, StringComparison.OrdinalIgnoreCase));
            if (rep == null) throw new ArgumentException("Report '" + reportName + "' not found in the report definition.");
            ReportName = reportName;
            title = rep.SelectSingleNode("Title")?.InnerText;
            header = rep.SelectSingleNode("Header")?.InnerText;
            var ds = rep.SelectSingleNode("DataSources/DataSource");
            DataSource.ConnectionString = ds?.SelectSingleNode("ConnectionString")?.InnerText;
            DataSource.RecordSource = ds?.SelectSingleNode("RecordSource")?.InnerText;
            Parameters.Clear();
            foreach (XmlNode p in rep.SelectNodes("Parameters/ReportParameter"))
                Parameters.Add(p.SelectSingleNode("Name")?.InnerText ?? p.Attributes?["Name"]?.Value, p.SelectSingleNode("Value")?.InnerText);
            fields.Clear();
            foreach (XmlElement f in rep.SelectNodes("Fields/Field"))
            {
                var rf = new ReportField { Name = f.GetAttribute("Name"), Caption = f.HasAttribute("Caption") ? f.GetAttribute("Caption") : f.GetAttribute("Name"), Format = f.GetAttribute("Format") };
                if (float.TryParse(f.GetAttribute("Width"), NumberStyles.Float, CultureInfo.InvariantCulture, out var w)) rf.Width = w;
                var a = f.GetAttribute("Align");
                rf.Align = string.Equals(a, "Right", StringComparison.OrdinalIgnoreCase) ? StringAlignment.Far : string.Equals(a, "Center", StringComparison.OrdinalIgnoreCase) ? StringAlignment.Center : StringAlignment.Near;
                fields.Add(rf);
            }
            data = null;
        }

        /// <summary>Reads the data source (RecordSource through SqlClient, or a DataTable/DataView given as Recordset).</summary>
        public void Render()
        {
            // In this stub Render builds no pages. It only fills the rows. ComponentOne's Render
            // lays out the finished report document. Here pages are drawn only by
            // CreatePrintDocument and RenderPages, and Prepare calls Render itself when no rows
            // have been read since the last Load.
            if (DataSource.Recordset is DataTable dt) { data = dt; return; }
            if (DataSource.Recordset is DataView dv) { data = dv.ToTable(); return; }
            data = new DataTable();
            if (string.IsNullOrEmpty(DataSource.RecordSource)) return;
            using (var cn = new SqlConnection(ToSqlClient(DataSource.ConnectionString)))
            using (var da = new SqlDataAdapter(DataSource.RecordSource, cn))
                da.Fill(data);
        }

        internal static string ToSqlClient(string oleDb)
        {
            var src = new DbConnectionStringBuilder { ConnectionString = oleDb ?? "" };
            var dst = new SqlConnectionStringBuilder();
            foreach (string k in src.Keys)
            {
                if (k.Equals("provider", StringComparison.OrdinalIgnoreCase) || k.Equals("auto translate", StringComparison.OrdinalIgnoreCase)) continue;
                try { dst[k] = k.Equals("integrated security", StringComparison.OrdinalIgnoreCase) && string.Equals(Convert.ToString(src[k]), "SSPI", StringComparison.OrdinalIgnoreCase) ? (object)true : src[k]; } catch (ArgumentException) { }
            }
            return dst.ConnectionString;
        }

        string HeaderText()
        {
            if (!string.IsNullOrEmpty(header))
                return Parameters.Aggregate(header, (h, p) => h.Replace("[" + p.Name + "]", Convert.ToString(p.Value, Culture)));
            return title ?? Convert.ToString(Parameters.FindByName("Title")?.Value, Culture) ?? ReportName;
        }

        List<ReportField> cols; Font font, bold, big; Image logo;

        void Prepare()
        {
            if (data == null) Render();
            cols = fields.Count > 0 ? fields.Where(f => data.Columns.Contains(f.Name)).ToList()
                : data.Columns.Cast<DataColumn>().Select(c => new ReportField { Name = c.ColumnName, Caption = c.ColumnName, Align = IsNumeric(c.DataType) ? StringAlignment.Far : StringAlignment.Near }).ToList();
            font = new Font("Arial", 8f); bold = new Font("Arial", 8f, FontStyle.Bold); big = new Font("Arial", 12f, FontStyle.Bold);
            var imgPath = Convert.ToString(Parameters.FindByName("ImagePath")?.Value);
            logo = null;
            try { if (!string.IsNullOrEmpty(imgPath) && File.Exists(imgPath)) logo = Image.FromFile(imgPath); } catch { }
        }

        public override PrintDocument CreatePrintDocument()
        {
            Prepare();
            var doc = new PrintDocument { DocumentName = ReportName };
            int next = 0, page = 0;
            doc.BeginPrint += (s, e) => { next = 0; page = 0; };
            doc.PrintPage += (s, e) => { e.HasMorePages = DrawPage(e.Graphics, e.MarginBounds, ref next, ++page); };
            return doc;
        }

        /// <summary>Draws one page (header, parameters, column headings, rows from next on); true while rows remain.</summary>
        bool DrawPage(Graphics g, Rectangle m, ref int next, int page)
        {
                                if (m.Width < 100 || m.Height < 200) m = new Rectangle(50, 50, 727, 1069); // no printer: an A4 page
            // Every page gets this fixed layout: logo, header line, parameter values, column
            // headings, rows and a date-and-page footer. The .flxr report sections and their field
            // positions are not read. ComponentOne instead lays out each page from the report's
            // sections.
            float y = m.Top; int first = next;
            if (logo != null) { g.DrawImage(logo, m.Left, y, Math.Min(logo.Width, 200), Math.Min(logo.Height, 60)); y += Math.Min(logo.Height, 60) + 4; }
            g.DrawString(HeaderText(), big, Brushes.Black, m.Left, y); y += big.GetHeight(g) + 2;
            foreach (var p in Parameters.Where(p => !string.Equals(p.Name, "Title", StringComparison.OrdinalIgnoreCase) && !string.Equals(p.Name, "ImagePath", StringComparison.OrdinalIgnoreCase) && !string.IsNullOrEmpty(Convert.ToString(p.Value))))
            { g.DrawString(Convert.ToString(p.Value, Culture), font, Brushes.Black, m.Left, y); y += font.GetHeight(g); }
            y += 6;
            float total = cols.Sum(c => c.Width > 0 ? c.Width : 0); int auto = cols.Count(c => c.Width <= 0);
            float autoW = auto == 0 ? 0 : Math.Max(30, (m.Width - total) / auto);
            var widths = cols.Select(c => c.Width > 0 ? c.Width : autoW).ToList();
            float scale = widths.Sum() > m.Width ? m.Width / widths.Sum() : 1;
            float lh = font.GetHeight(g) + 3;
            void Row(Func<int, string> text, Font f)
            {
                float x = m.Left;
                for (int i = 0; i < cols.Count; i++)
                {
                    var w = widths[i] * scale;
                    using (var sf = new StringFormat { Alignment = cols[i].Align, Trimming = StringTrimming.EllipsisCharacter, FormatFlags = StringFormatFlags.NoWrap })
                        g.DrawString(text(i), f, Brushes.Black, new RectangleF(x, y, w - 2, lh), sf);
                    x += w;
                }
                y += lh;
            }
            Row(i => cols[i].Caption, bold);
            g.DrawLine(Pens.Black, m.Left, y - 1, m.Right, y - 1);
            while (next < data.Rows.Count && (next == first || y + lh < m.Bottom - lh))
            {
                var r = data.Rows[next++];
                Row(i => Format(r[cols[i].Name], cols[i].Format), font);
            }
            g.DrawString(string.Format(Culture, "{0:d}    Pag. {1}", DateTime.Now, page), font, Brushes.Black, m.Left, m.Bottom - lh + 4);
            return next < data.Rows.Count;
        }

        /// <summary>The pages as images (A4 at 100 dpi), for the viewer.</summary>
        public override List<Image> RenderPages()
        {
            Prepare();
            var pages = new List<Image>(); int next = 0, page = 0; bool more;
            do
            {
                var bmp = new Bitmap(827, 1169);
                using (var g = Graphics.FromImage(bmp)) { g.Clear(Color.White); more = DrawPage(g, new Rectangle(50, 50, 727, 1069), ref next, ++page); }
                pages.Add(bmp);
            } while (more);
            return pages;
        }

        string Format(object v, string fmt)
        {
            if (v == null || v is DBNull) return "";
            if (v is IFormattable f) return f.ToString(string.IsNullOrEmpty(fmt) ? (v is DateTime d && d.TimeOfDay == TimeSpan.Zero ? "d" : null) : fmt, Culture);
            return Convert.ToString(v, Culture);
        }

        static bool IsNumeric(Type t) => t == typeof(decimal) || t == typeof(double) || t == typeof(float) || t == typeof(int) || t == typeof(long) || t == typeof(short);

        public void Print() => CreatePrintDocument().Print();
    }
}

namespace C1.Win.FlexViewer
{
    /// <summary>
    /// Visible is only stored. This viewer has no parameter panel to hide, unlike the FlexViewer,
    /// whose parameters pane this setting shows or hides.
    /// </summary>
    public class ParameterElement { public bool Visible { get; set; } = true; }
    public class RibbonElements { public ParameterElement Parameters { get; } = new ParameterElement(); }

    /// <summary>Viewer of a document source: its pages one under the other, with Print and zoom buttons.</summary>
    public class C1FlexViewer : UserControl, ISupportInitialize
    {
        readonly FlowLayoutPanel pages = new FlowLayoutPanel { Dock = DockStyle.Fill, AutoScroll = true, FlowDirection = FlowDirection.TopDown, WrapContents = false, BackColor = SystemColors.AppWorkspace };
        readonly ToolStrip bar = new ToolStrip { Dock = DockStyle.Top, GripStyle = ToolStripGripStyle.Hidden };
        object source; double zoom = 1.0;

        public C1FlexViewer()
        {
            // The viewer's controls are a plain ToolStrip with one print and two zoom buttons.
            // Each zoom step multiplies or divides by 1.25, and SetZoom keeps the result between
            // 0.2 and 5. ComponentOne's viewer instead has a ribbon with page navigation and
            // export commands.
            bar.Items.Add(new ToolStripButton("Stampa", null, (s, e) => PrintDocument()));
            bar.Items.Add(new ToolStripSeparator());
            bar.Items.Add(new ToolStripButton("Zoom +", null, (s, e) => SetZoom(zoom * 1.25)));
            bar.Items.Add(new ToolStripButton("Zoom -", null, (s, e) => SetZoom(zoom / 1.25)));
            Controls.Add(pages);
            Controls.Add(bar);
        }

        public RibbonElements RibbonElements { get; } = new RibbonElements();

        public object DocumentSource
        {
            get => source;
            set
            {
                source = value;
                foreach (Control c in pages.Controls.Cast<Control>().ToList()) c.Dispose();
                pages.Controls.Clear();
                if (value is C1.Win.C1Document.C1DocumentSource doc)
                    foreach (var img in doc.RenderPages())
                        pages.Controls.Add(new PictureBox { Image = img, SizeMode = PictureBoxSizeMode.Zoom, Size = Scale(img.Size), Margin = new Padding(8) });
            }
        }

        Size Scale(Size s) => new Size((int)(s.Width * zoom), (int)(s.Height * zoom));
        void SetZoom(double z) { zoom = Math.Max(0.2, Math.Min(z, 5)); foreach (PictureBox p in pages.Controls) p.Size = Scale(p.Image.Size); }

        /// <summary>Prints the document on the printer chosen in the print dialog.</summary>
        public void PrintDocument()
        {
            if (!(source is C1.Win.C1Document.C1DocumentSource doc)) return;
            try
            {
                var pd = doc.CreatePrintDocument();
                using (var dlg = new PrintDialog { Document = pd, UseEXDialog = true })
                    if (dlg.ShowDialog(this) == DialogResult.OK) pd.Print();
            }
            catch (InvalidPrinterException ex) { MessageBox.Show(this, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation); }
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
