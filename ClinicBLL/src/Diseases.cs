/*
 * Holds one disease record: an id, a name and a whole-number price, set through properties or
 * copied from a DataRow.
 */
using System;
using System.Data;

namespace Clinic.BLL
{
    public class Diseases
    {
        private int m_nDiseaseId;
        private string m_sDiseaseName;
        private int m_nDiseasePrice;

        public int DiseaseId 
        {
            get { return m_nDiseaseId; }
            set { m_nDiseaseId = value; }
        }
        public string DiseaseName
        {
            get { return m_sDiseaseName; }
            set { m_sDiseaseName = value; }
        }
        public int DiseasePrice
        {
            get { return m_nDiseasePrice; }
            set { m_nDiseasePrice = value; }
        }

        public Diseases() { }

        /// <summary>
        /// A missing column throws; DBNull in DiseaseId or DiseasePrice makes Convert.ToInt32
        /// throw, while DBNull in DiseaseName becomes an empty string.
        /// </summary>
        public Diseases(DataRow dr)
        {
            m_nDiseaseId = Convert.ToInt32(dr["DiseaseId"]);
            m_sDiseaseName = Convert.ToString(dr["DiseaseName"]);
            m_nDiseasePrice = Convert.ToInt32(dr["DiseasePrice"]);
           

        }

    }
}
