/*
 * Holds one treatment visit: patient, handling user, date, total price, a numeric status code and
 * flags for payment and appointment. Values come in through the setters or from a DataRow, whose
 * columns are converted one by one into the typed fields.
 */
using System;
using System.Data ;


namespace Clinic.BLL
{
    public class Treatments
    {

        private int m_nTreatmentId;
        private int m_nUserId;
        private int m_nPatientId;
        /// <summary>
        /// Stays at DateTime.MinValue when the parameterless constructor is used and the setter is
        /// never called.
        /// </summary>
        private DateTime m_tTreatmentDate;
        private decimal m_nTotalPrice;
        /// <summary>
        /// Kept as a bare int; nothing in this class gives meaning to its values.
        /// </summary>
        private int m_nTreatmentStatus;
        private bool m_bIsPaid;
        private bool m_bHasAppoinment;

        public int TreatmentId
        {
            get { return m_nTreatmentId; }
            set { m_nTreatmentId = value; }
        }

        /// <summary>
        /// Exposed and stored as decimal, so fractional amounts are kept as given.
        /// </summary>
        public decimal TotalPrice 
        {
            get { return m_nTotalPrice; }
            set { m_nTotalPrice = value; }
        }

        public DateTime TreatmentDate 
        {
            get { return m_tTreatmentDate; }
            set { m_tTreatmentDate = value; }
        }


        public int PatientId
        {
            get { return m_nPatientId; }
            set { m_nPatientId = value; }
        }

        public int UserId
        {
            get { return m_nUserId; }
            set { m_nUserId = value; }
        }

        public int TreatmentStatus
        {
            get { return m_nTreatmentStatus; }
            set { m_nTreatmentStatus = value; }
        }

        public bool IsPaid 
        {
            get { return m_bIsPaid; }
            set { m_bIsPaid = value; }
        }

        public bool HasAppointment 
        {
            get { return m_bHasAppoinment; }
            set { m_bHasAppoinment = value; }
        }

        public Treatments()
        {
        }

        /// <summary>
        /// Any DBNull in the id, date, status or flag columns makes the matching Convert call
        /// throw, so the row must be fully populated.
        /// </summary>
        public Treatments(DataRow dr)
        {
            m_nTreatmentId = Convert.ToInt32(dr["TreatmentId"]);
            m_nPatientId = Convert.ToInt32(dr["PatientId"]);
            m_nUserId = Convert.ToInt32(dr["UserId"]);
            m_tTreatmentDate = Convert.ToDateTime(dr["TreatmentDate"]);
            // The column is read as decimal so a money value keeps its fractional part, as in
            // the setter.
            m_nTotalPrice = Convert.ToDecimal(dr["TotalPrice"]);
            m_nTreatmentStatus = Convert.ToInt32(dr["TreatmentStatus"]);
            // Looked up as "isPaid"; DataRow lookup by name also matches case-insensitively, so a
            // column named IsPaid is found. Convert.ToBoolean turns a non-zero number into true.
            m_bIsPaid = Convert.ToBoolean(dr["isPaid"]);
            m_bHasAppoinment = Convert.ToBoolean(dr["HasAppointment"]);
        }

        
    }
}
