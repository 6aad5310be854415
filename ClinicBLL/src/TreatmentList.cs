/*
 * Holds one orderable item with its id, name, slug, price, remark and two min/max ranges. It is
 * built either empty and filled through setters, or from a DataRow with the column names listed in
 * the row constructor. The class does not compare a measured value against the ranges and does not
 * check that each minimum is at most its maximum.
 */
using System;
using System.Data;

namespace Clinic.BLL
{
    /// <summary>
    /// An orderable test with price and normal ranges per sex.
    /// </summary>
    public class TreatmentList
    {
        private int m_nTreatmentListId;
        private string m_sTreatmentListName;
        private string m_sTreatmentListSlug;
        /// <summary>
        /// Price is kept as decimal so a value such as 12.50 keeps its cents exactly, with no
        /// binary rounding.
        /// </summary>
        private decimal m_nTreatmentListPrice;
        private string m_sTreatmentListRemark;
        /// <summary>
        /// The row loader fills only the M range, from MinValue and MaxValue; the F range stays 0
        /// unless set by code.
        /// </summary>
        private double m_dMinValue_M;
        /// <summary>
        /// A row with MinValue 5 and MaxValue 3 is stored as is, because neither the loader nor the
        /// setters reject a reversed range.
        /// </summary>
        private double m_dMaxValue_M;
        private double m_dMinValue_F;
        private double m_dMaxValue_F;
      

        public int TreatmentListId 
        {
            get { return m_nTreatmentListId; }
            set { m_nTreatmentListId = value; }
        }

        public string TreatmentListName 
        {
            get { return m_sTreatmentListName; }
            set { m_sTreatmentListName = value; }
        }

        public string TreatmentListSlug
        {
            get { return m_sTreatmentListSlug; }
            set { m_sTreatmentListSlug = value; }
        }

        public decimal TreatmentListPrice
        {
            get { return m_nTreatmentListPrice; }
            set { m_nTreatmentListPrice = value; }
        }

        public string TreatmentListRemark
        {
            get { return m_sTreatmentListRemark; }
            set { m_sTreatmentListRemark = value; }
        }

        public  double MinValueM
        {
        	get { return m_dMinValue_M; }
        	set { m_dMinValue_M = value; }
        }

        public  double MaxValueM
        {
        	get { return m_dMaxValue_M; }
        	set { m_dMaxValue_M = value; }
        }
        
        public double MinValueF
        {
        	get { return m_dMinValue_F; }
        	set { m_dMinValue_F = value; }
        }
        
        public double MaxValueF
        {
        	get { return m_dMaxValue_F; }
        	set { m_dMaxValue_F = value; }
        }


       
               
        /// <summary>
        /// Leaves strings null and all four range bounds at 0.
        /// </summary>
        public TreatmentList()
        {
        }


        /// <summary>
        /// The row must have the seven columns read here. DBNull in the id, price or range columns
        /// throws, while DBNull in the text columns gives an empty string.
        /// </summary>
        public TreatmentList(DataRow dr)
        {
            // Reads column Slug_name and Price, not names matching the properties.
            m_nTreatmentListId = Convert.ToInt32(dr["TreatmentListId"]);
            m_sTreatmentListName = Convert.ToString(dr["TreatmentListName"]);
            m_sTreatmentListSlug = Convert.ToString(dr["Slug_name"]);
            m_nTreatmentListPrice = Convert.ToDecimal(dr["Price"]);
            m_sTreatmentListRemark = Convert.ToString(dr["Remark"]);
            m_dMinValue_M = Convert.ToDouble(dr["MinValue"]);
            m_dMaxValue_M = Convert.ToDouble(dr["MaxValue"]);

            

        }

    }





}
