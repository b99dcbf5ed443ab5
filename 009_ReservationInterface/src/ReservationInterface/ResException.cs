using System;

namespace ReservationInterface
{
    /// <summary> Custom exception for importing Reservation objects from Web to NU3
    /// </summary>
    public class ResException: Exception
    {
        /// <summary>
        /// Carries only a message and no inner exception.
        /// </summary>
        public ResException(string mess) : base(mess) {}
    }
}
