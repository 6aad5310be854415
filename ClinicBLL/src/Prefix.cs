/*
 * Holds one name prefix record, an id plus its text, set through properties or read from a
 * DataRow's PrefixId and PrefixName columns.
 */
using System;
using System.Data;

namespace Clinic.BLL
{
    public class Prefix
    {
        private int m_nPrefixId;
        private string m_sPrefixName;

        public int PrefixId 
        {
            get { return m_nPrefixId; }
            set { m_nPrefixId = value; }
        }
        public string PrefixName
        {
            get { return m_sPrefixName; }
            set { m_sPrefixName = value; }
        }

        public Prefix() { }

        /// <summary>
        /// DBNull in PrefixId makes Convert.ToInt32 throw; in PrefixName it becomes an empty
        /// string.
        /// </summary>
        public Prefix(DataRow dr)
        {
            m_nPrefixId = Convert.ToInt32(dr["PrefixId"]);
            m_sPrefixName = Convert.ToString(dr["PrefixName"]);
     
        }

    }
}
