/*
 * Holds one result line of a treatment: the treatment and treatment-list entry it belongs to, the
 * result text and its status, set through properties or copied from a DataRow.
 */
using System;
using System.Data;

namespace Clinic.BLL
{
   public class TreatmentDetail
    {
        private int m_nTreatmentDetailId;
        private int m_nTreatmentId;
        private int m_nTreatmentListId;
        private string m_sResults;
        private string m_sResultStatus;


        public int TreatmentDetailId
        {
            get { return m_nTreatmentDetailId; }
            set { m_nTreatmentDetailId = value; }
        }

        public int TreatmentId 
        {
            get { return m_nTreatmentId; }
            set { m_nTreatmentId = value; }
        }

        public int TreatmentListId
        {
            get { return m_nTreatmentListId; }
            set { m_nTreatmentListId = value; }
        }

        /// <summary>
        /// The property is named Result, while the backing field and the DataRow column are both
        /// named Results.
        /// </summary>
        public string Result
        {
            get { return m_sResults; }
            set { m_sResults = value; }
        }

        public string ResultStatus
        {
            get { return m_sResultStatus; }
            set { m_sResultStatus = value; }
        }


        public TreatmentDetail()
        {

        }

        /// <summary>
        /// The three id columns must be non-null, since Convert.ToInt32 throws on DBNull; the two
        /// text columns may be DBNull and then read as empty strings.
        /// </summary>
        public TreatmentDetail(DataRow dr)
        {
            m_nTreatmentDetailId = Convert.ToInt32(dr["TreatmentDetailId"]); 
            m_nTreatmentId = Convert.ToInt32(dr["TreatmentId"]); ;
            m_nTreatmentListId = Convert.ToInt32(dr["TreatmentListId"]); ;
            m_sResults = Convert.ToString(dr["Results"]);
            m_sResultStatus = Convert.ToString(dr["ResultStatus"]);


        }


    }
}
