/*
 * Holds one report entry, an id and a name, which can only be built from a DataRow because no
 * parameterless constructor is declared.
 */
using System;
using System.Data;

namespace Clinic.BLL
{
    public class Reports
    {
        private int m_nReportId;
        private string m_sReportName;

        public int ReportId 
        {
            get { return m_nReportId; }
            set { m_nReportId = value; }
        }

        public string ReportName 
        {
            get { return m_sReportName; }
            set { m_sReportName = value; }
        }


        /// <summary>
        /// Both columns must exist; a DBNull ReportId throws, while a DBNull ReportName gives an
        /// empty string.
        /// </summary>
        public Reports(DataRow dr)
        {
            m_nReportId = Convert.ToInt32(dr["ReportId"]);
            m_sReportName = Convert.ToString(dr["ReportName"]);

        }
    }
}
