// Stand-in for the ReportViewer control (Microsoft.Reporting.WinForms), which cannot be had
// here. It renders no report layout: RefreshReport lists the rows of the local report's data
// sources as plain text, one source after another.
namespace Microsoft.Reporting.WinForms
{
    using System;
    using System.Collections;
    using System.Collections.ObjectModel;
    using System.Data;
    using System.IO;
    using System.Text;
    using System.Windows.Forms;

    public enum ProcessingMode
    {
        Local = 0,
        Remote = 1
    }

    /// <summary>
    /// Only a parameterless constructor exists here; the real ReportDataSource also has
    /// constructors taking the name and the value.
    /// </summary>
    public class ReportDataSource
    {
        public string Name { get; set; }
        public object Value { get; set; }
    }

    public class LocalReport
    {
        private readonly Collection<ReportDataSource> dataSources = new Collection<ReportDataSource>();

        public Collection<ReportDataSource> DataSources
        {
            get { return dataSources; }
        }

        public string ReportPath { get; set; }
        public string ReportEmbeddedResource { get; set; }
    }

    public class ReportViewer : UserControl
    {
        private readonly LocalReport localReport = new LocalReport();
        private readonly TextBox page = new TextBox { Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Both, WordWrap = false, Dock = DockStyle.Fill, BackColor = System.Drawing.Color.White };

        public ReportViewer()
        {
            Controls.Add(page);
        }

        public LocalReport LocalReport
        {
            get { return localReport; }
        }

        /// <summary>
        /// Starts at Local and, like DocumentMapCollapsed, changes nothing in this stub; the real
        /// control defaults to Remote.
        /// </summary>
        public ProcessingMode ProcessingMode { get; set; }
        public bool DocumentMapCollapsed { get; set; }

        public void RefreshReport()
        {
            StringBuilder text = new StringBuilder();
            if (!string.IsNullOrEmpty(localReport.ReportPath) && !File.Exists(localReport.ReportPath))
            {
                text.AppendLine("The report definition " + localReport.ReportPath + " was not found.");
            }
            foreach (ReportDataSource source in localReport.DataSources)
            {
                text.AppendLine(source.Name);
                IEnumerable rows = source.Value as IEnumerable;
                if (source.Value is DataTable) rows = ((DataTable)source.Value).DefaultView;
                if (rows == null) continue;
                foreach (object row in rows)
                {
                    DataRowView view = row as DataRowView;
                    text.AppendLine(view == null ? Convert.ToString(row) : string.Join("\t", Array.ConvertAll(view.Row.ItemArray, Convert.ToString)));
                }
                text.AppendLine();
            }
            page.Text = text.ToString();
        }
    }
}
