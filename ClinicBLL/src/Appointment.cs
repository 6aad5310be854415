/*
 * Holds one appointment record as get/set properties over private fields. The parameterless
 * constructor leaves the fields to be set one by one, while the DataRow constructor fills them all
 * from named columns through DataManager conversion helpers. Callers using the row constructor
 * must pass rows whose schema contains every column it reads.
 */
using System;
using System.Data;
using System.Data.SqlClient;

namespace Clinic.BLL
{
    public class Appointment
    {
        private int m_nAppointmentId;
        private DateTime m_tCreatedDate;
        private int m_nPatienttId;
        private string m_sFullName;
        private int m_nFirstname;
        private int m_nLastname;
        private string m_sRemark;
        private int m_nTreatmentId;
        private int m_sUserId;
        private string m_sUserName;
        private DateTime m_tAppointmentDate;
        private bool m_bAppType;
        private int m_nAppStatus;

        public int AppointmentId
        {
            get { return m_nAppointmentId; }
            set { m_nAppointmentId = value; }
        }

        public DateTime CreatedDate
        {
            get { return m_tCreatedDate; }
            set { m_tCreatedDate = value; }
        }
        public int PatientId
        {
            get { return m_nPatienttId; }
            set { m_nPatienttId = value; }
        }        
        public string FullName
        {
            get { return m_sFullName; }
            set { m_sFullName = value; }
        }
        public string Remark
        {
            get { return m_sRemark; }
            set { m_sRemark = value; }
        }
        public int TreatmentId
        {
            get { return m_nTreatmentId; }
            set { m_nTreatmentId = value; }
        }
        public int UserId
        {
            get { return m_sUserId; }
            set { m_sUserId = value; }
        }
        public string UserName
        {
            get { return m_sUserName; }
            set { m_sUserName = value; }
        }
        public DateTime AppointmentDate
        {
            get { return m_tAppointmentDate; }
            set { m_tAppointmentDate = value; }
        }
        public bool AppType
        {
            get { return m_bAppType; }
            set { m_bAppType = value; }
        }
        public int AppStatus
        {
            get { return m_nAppStatus; }
            set { m_nAppStatus = value; }
        }

        /// <summary>
        /// All fields keep their language defaults: ints are 0, strings null, dates
        /// DateTime.MinValue and AppType false.
        /// </summary>
        public Appointment() { }

        /// <summary>
        /// Reads columns by fixed names, and the DataRow string indexer throws ArgumentException if
        /// any of them is missing from the row's table.
        /// </summary>
        public Appointment(DataRow dr)
        {
            m_nAppointmentId = DataManager.ConvertToInteger(dr["AppId"], 0);
            // CreatedDate comes from the "Date" column, while AppointmentDate further down comes
            // from "DateTime"; the two columns are not interchangeable.
            m_tCreatedDate = DataManager.ConvertToDateTime(dr["Date"]);
            m_nPatienttId = DataManager.ConvertToInteger(dr["PatientId"], 0);
            m_sFullName = DataManager.ConvertToString(dr["FullName"], "");
            m_sRemark = DataManager.ConvertToString(dr["Remark"], "");
            m_nTreatmentId = DataManager.ConvertToInteger(dr["TreatmentId"], 0);
            m_sUserId = DataManager.ConvertToInteger(dr["UserId"], 0);
            m_sUserName = DataManager.ConvertToString(dr["Username"], "");
            m_tAppointmentDate = DataManager.ConvertToDateTime(dr["DateTime"]);
            // Unlike the other columns, AppType goes straight through Convert.ToBoolean with no
            // fallback argument.
            m_bAppType = Convert.ToBoolean(dr["AppType"]);
            // AppStatus is passed 1 as its fallback, whereas the other integer columns are passed
            // 0.
            m_nAppStatus = DataManager.ConvertToInteger(dr["AppStatus"], 1);            
        }
    }
}
