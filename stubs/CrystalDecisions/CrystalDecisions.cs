// Stand-in for Crystal Reports for .NET, which no registry serves. A report is a set of named
// sections whose text objects are handed out by name (made when first asked for), plus the data
// table it was given; the viewer shows the report's text objects and the rows of its table.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Windows.Forms;

namespace CrystalDecisions.CrystalReports.Engine
{
    public class ReportObject
    {
        public string Name { get; set; }
    }

    public class TextObject : ReportObject
    {
        public string Text { get; set; }
    }

    public class ReportObjects : IEnumerable<ReportObject>
    {
        private readonly List<ReportObject> items = new List<ReportObject>();

        public ReportObject this[string name]
        {
            get
            {
                // A name not yet listed gives a new empty TextObject that is kept, so the viewer
                // lists it too. Crystal Reports makes no object on lookup.
                ReportObject item = items.FirstOrDefault(o => string.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase));
                if (item == null)
                {
                    item = new TextObject { Name = name, Text = "" };
                    items.Add(item);
                }
                return item;
            }
        }

        public IEnumerator<ReportObject> GetEnumerator() { return items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public class Section
    {
        private readonly ReportObjects reportObjects = new ReportObjects();

        public Section(string name) { Name = name; }

        public string Name { get; private set; }
        public ReportObjects ReportObjects { get { return reportObjects; } }
    }

    public class Sections : IEnumerable<Section>
    {
        private readonly List<Section> items = new List<Section>();

        internal void Add(Section section) { items.Add(section); }

        public Section this[string name] { get { return items.First(s => string.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase)); } }

        public IEnumerator<Section> GetEnumerator() { return items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public class ReportDefinition
    {
        private readonly Sections sections = new Sections();
        public Sections Sections { get { return sections; } }
    }

    public class ReportDocument : System.ComponentModel.Component
    {
        private readonly ReportDefinition reportDefinition = new ReportDefinition();

        /// <summary>
        /// Sections are only the names passed here, while Crystal Reports takes them from the
        /// report it loads.
        /// </summary>
        public ReportDocument(params string[] sectionNames)
        {
            foreach (string name in sectionNames)
                reportDefinition.Sections.Add(new Section(name));
        }

        public ReportDefinition ReportDefinition { get { return reportDefinition; } }

        /// <summary>The table the report shows its rows from.</summary>
        public DataTable DataSource { get; private set; }

        public void SetDataSource(DataTable dataTable) { DataSource = dataTable; }

        /// <summary>Lets the report go: it holds no rows afterwards.</summary>
        public void Close() { DataSource = null; }
    }

    public class ReportClass : ReportDocument
    {
        public ReportClass(params string[] sectionNames) : base(sectionNames) { }
    }
}

namespace CrystalDecisions.Windows.Forms
{
    using CrystalDecisions.CrystalReports.Engine;

    public class CrystalReportViewer : UserControl
    {
        private readonly ListView objectList = new ListView();
        private readonly DataGridView rowGrid = new DataGridView();
        private object reportSource;

        public CrystalReportViewer()
        {
            objectList.View = View.Details;
            objectList.FullRowSelect = true;
            objectList.Dock = DockStyle.Top;
            objectList.Height = 180;
            objectList.Columns.Add("Section", 90);
            objectList.Columns.Add("Object", 200);
            objectList.Columns.Add("Text", 400);
            rowGrid.Dock = DockStyle.Fill;
            rowGrid.ReadOnly = true;
            rowGrid.AllowUserToAddRows = false;
            Controls.Add(rowGrid);
            Controls.Add(objectList);
        }

        /// <summary>
        /// These four are only stored. Unlike Crystal Reports, no selection formula filters the
        /// rows shown, and there is no group tree or view switching.
        /// </summary>
        public int ActiveViewIndex { get; set; }
        public bool DisplayGroupTree { get; set; }
        public string SelectionFormula { get; set; }
        public string ViewTimeSelectionFormula { get; set; }

        public object ReportSource
        {
            get { return reportSource; }
            set
            {
                reportSource = value;
                objectList.Items.Clear();
                ReportDocument report = value as ReportDocument;
                if (report == null)
                {
                    rowGrid.DataSource = null;
                    return;
                }
                foreach (Section section in report.ReportDefinition.Sections)
                    foreach (ReportObject item in section.ReportObjects)
                    {
                        TextObject text = item as TextObject;
                        objectList.Items.Add(new ListViewItem(new[] { section.Name, item.Name, text == null ? "" : text.Text }));
                    }
                rowGrid.DataSource = report.DataSource;
            }
        }
    }
}

// The other namespaces the program imports; nothing in them is used.
namespace CrystalDecisions.Shared { public static class Placeholder { } }
namespace CrystalDecisions.ReportSource { public static class Placeholder { } }
