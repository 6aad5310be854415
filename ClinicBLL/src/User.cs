/*
 * Holds one user account: prefix and user-type ids, first and last name, login name, password,
 * address, id card and license text. It is filled either through its setters or from a DataRow,
 * and its PrefixId and UserTypeId carry the same names as the ids on Prefix and UserType.
 */
using System;
using System.Data ;


namespace Clinic.BLL
{
    public class User
    {
        private int m_nUserId;
        private int m_nPrefixId;
        private int m_nUserTypeId;
        private string m_sFirstName ;
        private string m_sLastName ;
        private string m_sIdCard;
        private string m_sUserName ;
        /// <summary>
        /// Holds the password exactly as read from the row or given to the setter; nothing in this
        /// class transforms it.
        /// </summary>
        private string m_sPassWord ;
        private string m_sAddress ;
        private string m_sLicense;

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

        public string UserName
        {
            get { return m_sUserName; }
            set { m_sUserName = value; }
        }

        public string Password
        {
            get { return m_sPassWord; }
            set { m_sPassWord = value; }
        }

        public string Address
        {
            get { return m_sAddress; }
            set { m_sAddress = value; }
        }

        public string IdCard
        {
            get { return m_sIdCard; }
            set { m_sIdCard = value; }
        }

        public string License
        {
            get { return m_sLicense; }
            set { m_sLicense = value; }
        }

        public int UserId
        {
            get { return m_nUserId; }
            set { m_nUserId = value; }
        }

        public int UserTypeId
        {
            get { return m_nUserTypeId; }
            set { m_nUserTypeId = value; }
        }

        /// <summary>
        /// After this constructor every string field is null and every id is 0, unlike a row-built
        /// user, whose text fields come out as strings even for DBNull.
        /// </summary>
        public User()
        {
        }

        /// <summary>
        /// The three id columns must be non-null because Convert.ToInt32 throws on DBNull, while
        /// any of the seven text columns may be DBNull and then reads as an empty string instead of
        /// null.
        /// </summary>
        public User(DataRow dr)
        {
            m_nUserId = Convert.ToInt32(dr["UserId"]);
            m_nPrefixId = Convert.ToInt32(dr["PrefixId"]);
            m_nUserTypeId = Convert.ToInt32(dr["UserTypeId"]);
            m_sFirstName = Convert.ToString(dr["FirstName"]);
            m_sLastName = Convert.ToString(dr["LastName"]);
            m_sUserName = Convert.ToString(dr["UserName"]);
            m_sPassWord = Convert.ToString(dr["Password"]);
            m_sAddress = Convert.ToString(dr["Address"]);
            m_sLicense = Convert.ToString(dr["License"]);
            m_sIdCard = Convert.ToString(dr["IdCard"]);


        }
        
        
    }
}
