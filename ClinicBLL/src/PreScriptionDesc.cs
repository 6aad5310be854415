/*
 * Holds one prescription line that ties a treatment to an item and a lot item with a quantity,
 * filled by hand or from a DataRow whose column names match the properties.
 */
using System.Data;

namespace Clinic.BLL
{
    public class PreScriptionDesc
    {
        private int m_nPreScriptionDescId;
        private int m_nTreatmentId;
        private int m_nLotItemId;
        private int m_nItemId;
        /// <summary>
        /// Quantity for this line; no range check is made here, so zero or negative values pass
        /// through as given.
        /// </summary>
        private int m_nQty;

        public int PreScriptionDescId
        {
            get { return m_nPreScriptionDescId; }
            set { m_nPreScriptionDescId = value; }
        }

        public int TreatmentId
        {
            get { return m_nTreatmentId; }
            set { m_nTreatmentId = value; }
        }

        public int LotItemId
        {
            get { return m_nLotItemId; }   
            set { m_nLotItemId = value; }
        }

        public int ItemId
        {
            get { return m_nItemId; }
            set { m_nItemId = value; }
        }

        public int Qty
        {
            get { return m_nQty; }
            set { m_nQty = value; }
        }
        
        public PreScriptionDesc()
        {
        }

        /// <summary>
        /// Unlike the other record classes, every column here goes through
        /// DataManager.ConvertToInteger instead of Convert.ToInt32, so the handling of DBNull or
        /// odd values is up to that helper.
        /// </summary>
        public PreScriptionDesc(DataRow dr)
        {
            m_nPreScriptionDescId = DataManager.ConvertToInteger(dr["PreScriptionDescId"]);
            m_nTreatmentId = DataManager.ConvertToInteger(dr["TreatmentId"]);
            m_nLotItemId = DataManager.ConvertToInteger(dr["LotItemId"]);
            m_nItemId = DataManager.ConvertToInteger(dr["ItemId"]);
            m_nQty = DataManager.ConvertToInteger(dr["Qty"]);
        }



    }
}
