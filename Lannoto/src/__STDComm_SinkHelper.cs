namespace Lannoto
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// One advised sink: the control calls its __STDComm methods, and each passes the call on to
    /// the delegate the provider stored in it.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __STDComm_SinkHelper : __STDComm
    {
        public int m_dwCookie;
        public __STDComm_CheckedEventHandler m_CheckedDelegate;
        public __STDComm_OnCommEventHandler m_OnCommDelegate;
        public __STDComm_RetryEventHandler m_RetryDelegate;

        internal __STDComm_SinkHelper()
        {
        }

        public void Checked(bool Result)
        {
            if (this.m_CheckedDelegate != null)
            {
                this.m_CheckedDelegate(Result);
            }
        }

        public void OnComm(short CommEvent)
        {
            if (this.m_OnCommDelegate != null)
            {
                this.m_OnCommDelegate(CommEvent);
            }
        }

        public void Retry(short Count)
        {
            if (this.m_RetryDelegate != null)
            {
                this.m_RetryDelegate(Count);
            }
        }
    }
}
