/*
 * Holds one active license as a bindable row, and each property setter raises PropertyChanged only
 * when its value actually changes. The expiry changes only through AllocatedDays, which counts
 * days added to the expiry given at construction. Setting ExpirationDate turns the shift into
 * whole days and routes it through AllocatedDays. Each change of allocation also recomputes
 * DaysToExpiry against the current clock.
 */
using System;
using System.ComponentModel;

namespace WebULMConfig
{
    public class ActiveLicenseListViewInfo : INotifyPropertyChanged
    {
        private String myRegisteredUserEmail;
        private DateTime myActivationDate;
        /// <summary>
        /// Expiry given at construction. AllocatedDays is measured from it, and its time of day is
        /// reused when an expiry in the past is pushed forward.
        /// </summary>
        private DateTime myOriginalExpiry;
        private DateTime myExpirationDate;
        private double myDaysRemaining;
        private double myDaysConsumed;
        /// <summary>
        /// Starts at zero, which means the expiry equals the original one.
        /// </summary>
        private double myAllocatedDays;

        public event PropertyChangedEventHandler PropertyChanged;

        public String RegisteredUserEmail
        {
            get
            {
                return myRegisteredUserEmail;
            }
            set
            {
                if (value != myRegisteredUserEmail)
                {
                    myRegisteredUserEmail = value;
                    NotifyPopertyChanged("RegisteredUserEmail");
                }
            }
        }

        public DateTime ActivationDate
        {
            get
            {
                return myActivationDate;
            }
            set
            {
                if (value != myActivationDate)
                {
                    myActivationDate = value;
                    NotifyPopertyChanged("ActivationDate");
                }
            }
        }

        public DateTime ExpirationDate
        {
            get
            {
                return myExpirationDate;
            }
            set
            {
                // The date is not stored here. The shift is added to the rounded allocation and
                // rounded up, so with zero allocated, moving the expiry 1.5 days later sets
                // AllocatedDays to 2 and the expiry lands 2 days later.
                if (value.CompareTo(myExpirationDate) != 0)
                {
                    double difference = value.Subtract(myExpirationDate).TotalDays;
                    AllocatedDays = Math.Ceiling( AllocatedDays + difference);
                }
            }
        }

        public double DaysToExpiry
        {
            get
            {
                // The field keeps full precision, and readers see two decimals.
                return Math.Round(myDaysRemaining, 2);
            }
            set
            {
                if (value != myDaysRemaining)
                {
                    myDaysRemaining = value;
                    NotifyPopertyChanged("DaysToExpiry");
                }
            }
        }

        public double DaysConsumed
        {
            get
            {
                return myDaysConsumed;
            }
            set
            {
                if (value != myDaysConsumed)
                {
                    myDaysConsumed = value;
                    NotifyPopertyChanged("DaysConsumed");
                }
            }
        }

        public double AllocatedDays
        {
            get
            {
                // Rounded to whole days, and the ExpirationDate setter builds on this rounded
                // value.
                return Math.Round(myAllocatedDays);
            }
            set
            {
                if (value != myAllocatedDays)
                {
                    // The change from the current allocation is applied to the current expiry, not
                    // to the original one.
                    double difference = value - myAllocatedDays;
                    DateTime currentTime = DateTime.Now;
                    DateTime newExpirationDate;

                    // AddDays throws if the result falls outside the DateTime range, and the
                    // expiry is then clamped to DateTime.MaxValue.
                    try
                    {
                        newExpirationDate = myExpirationDate.AddDays(difference);
                    }
                    catch
                    {
                        newExpirationDate = DateTime.MaxValue;
                        TimeSpan maxDiff = newExpirationDate.Subtract(myOriginalExpiry);
                        value = maxDiff.TotalDays;
                    }
                    // An expiry at or before now moves to today at the original expiry's time of
                    // day, or to tomorrow if that time has passed. For example, at 15:00 with an
                    // original time of 09:00, it becomes tomorrow at 09:00.
                    if (newExpirationDate.CompareTo(currentTime) <= 0)
                    {
                        newExpirationDate = new DateTime(currentTime.Year, currentTime.Month, currentTime.Day,
                            myOriginalExpiry.Hour, myOriginalExpiry.Minute, myOriginalExpiry.Second);

                        if (newExpirationDate.CompareTo(currentTime) <= 0)
                            newExpirationDate = newExpirationDate.AddDays(1);

                    }
                    // The allocation is recomputed from the final date, so any clamping shows in
                    // AllocatedDays rather than the requested value.
                    myAllocatedDays = newExpirationDate.Subtract(myOriginalExpiry).TotalDays;
                    myExpirationDate = newExpirationDate;
                    DaysToExpiry = myExpirationDate.Subtract(currentTime).TotalDays;
                    NotifyPopertyChanged("AllocatedDays");
                    NotifyPopertyChanged("ExpirationDate");
                    
                }
            }
        }
        public ActiveLicenseListViewInfo(DateTime activationDate, DateTime expirationDate, String registeredUserEmail)
            : this(activationDate, expirationDate, registeredUserEmail, 0)
        {
            // The chained constructor has set days consumed to zero, and it is replaced here by
            // the time elapsed since activation, rounded to two decimals.
            DateTime currentTime = DateTime.Now;
            DaysConsumed = Math.Round(currentTime.Subtract(activationDate).TotalDays, 2);
        }
        public ActiveLicenseListViewInfo(DateTime activationDate, DateTime expirationDate, String registeredUserEmail, double daysConsumed)
        {
            ActivationDate = activationDate;
            // The backing fields are assigned directly, so the allocation logic does not run and
            // the allocation stays zero.
            myExpirationDate = expirationDate;
            myOriginalExpiry = expirationDate;
            RegisteredUserEmail = registeredUserEmail;
            DateTime currentTime = DateTime.Now;
            DaysToExpiry = expirationDate.Subtract(currentTime).TotalDays;
            DaysConsumed = daysConsumed;
        }
        private void NotifyPopertyChanged(String info)
        {
            // No handler can be attached yet while the constructor runs, so assignments made there
            // raise nothing.
            if (PropertyChanged != null)
                PropertyChanged(this, new PropertyChangedEventArgs(info));
        }
    }
}
