/*
 * Holds one patient record as plain get/set properties over private fields. An instance is filled
 * either through the setters after the empty constructor, or in one step from a DataRow. The row
 * constructor reads eleven named columns and converts each to its field type. No property checks
 * or changes its value, so whatever a caller or a row supplies is kept as given.
 */
using System;
using System.Data;


namespace Clinic.BLL
{
    /// <summary>
    /// Patient row. InsertDate is never read from the row and stays DateTime.MinValue unless set.
    /// </summary>
    public class Patientt
    {
        private int m_nPatientId;
        private string m_sIdCard;
        private int m_nPrefixId;
        private string m_sFirstName;
        private string m_sLastName;
        /// <summary>
        /// The code only stores this flag and does not fix which value stands for which sex.
        /// </summary>
        private bool m_bSex;
        private DateTime m_tBirthday;
        private string m_sDisease;
        private string m_sAddress;
        private string m_sPhone;
        private string m_sBlood;
        private DateTime m_tInsertDate;
            
        public int PatientId
        {
            get { return m_nPatientId; }
            set { m_nPatientId = value; }
        }

        public string IdCard
        {
            get { return m_sIdCard; }
            set { m_sIdCard = value; }
        }

        public int PrefixId
        {
            get { return m_nPrefixId; }
            set { m_nPrefixId = value; }
        }

        public string FirstName
        {
            get { return m_sFirstName; }
            set { m_sFirstName = value; }
        }

        public string LastName
        {
            get { return m_sLastName; }
            set { m_sLastName = value; }
        }

        public bool Sex
        {
            get { return m_bSex; }
            set { m_bSex = value; }
        }

        public DateTime BirthDay
        {
            get { return m_tBirthday; }
            set { m_tBirthday = value; }
        }

        public string Disease
        {
            get { return m_sDisease; }
            set { m_sDisease = value; }
        }

        public string Address
        {
            get { return m_sAddress; }
            set { m_sAddress = value; }
        }

        public string Phone
        {
            get { return m_sPhone; }
            set { m_sPhone = value; }
        }

        public string Blood
        {
            get { return m_sBlood; }
            set { m_sBlood = value; }
        }

        public DateTime InsertDate
        {
            get { return m_tInsertDate; }
            set { m_tInsertDate = value; }
        }
        /// <summary>
        /// Leaves every string null and every number, flag and date at its default, unlike the row
        /// constructor, which turns DBNull text into empty strings.
        /// </summary>
        public Patientt()
        {

        }

        /// <summary>
        /// The row must contain every column read below. A missing name makes the DataRow indexer
        /// throw an ArgumentException before any later field is set.
        /// </summary>
        public Patientt(DataRow dr)
        {
            // Convert.ToInt32 throws on DBNull, so PatientId and PrefixId must be present in every
            // row.
            m_nPatientId = Convert.ToInt32(dr["PatientId"]);
            // Convert.ToString returns an empty string for DBNull, so text columns never come back
            // null from a row.
            m_sIdCard = Convert.ToString(dr["IdCard"]);
            m_nPrefixId = Convert.ToInt32(dr["PrefixId"]);
            m_sFirstName = Convert.ToString(dr["FirstName"]);
            m_sLastName = Convert.ToString(dr["LastName"]);
            // Sex is a bool; a DBNull column throws here.
            m_bSex = Convert.ToBoolean(dr["Sex"]);
            m_sAddress = Convert.ToString(dr["Address"]);
            m_sPhone = Convert.ToString(dr["Phone"]);
            m_sDisease = Convert.ToString(dr["Disease"]);
            m_sBlood = Convert.ToString(dr["Blood"]);
            // Birthday is read last, and a DBNull value throws here, so a patient row without a
            // birth date cannot be loaded.
            m_tBirthday = Convert.ToDateTime(dr["Birthday"]);
         

        }


    }
}
