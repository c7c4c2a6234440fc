/*
 * Carries two boolean options; a new instance has InicializovatSablony set to true and
 * PrepocitatKontrolySucet set to false.
 */
namespace TaxisDrvAPI
{
    using System;

    public class InicializaciaSablonParams
    {
        private Boolean PrepocitatKontrolySucet_ = false;
        private Boolean InicializovatSablony_ = false;

        public bool PrepocitatKontrolySucet
        {
            get
            {
                return this.PrepocitatKontrolySucet_;
            }
            set
            {
                this.PrepocitatKontrolySucet_ = value;
            }
        }

        public bool InicializovatSablony
        {
            get
            {
                return this.InicializovatSablony_;
            }
            set
            {
                this.InicializovatSablony_ = value;
            }
        }

        /// <summary>
        /// The constructor runs after the field initializers, so InicializovatSablony ends up true
        /// even though its field starts as false.
        /// </summary>
        public InicializaciaSablonParams() 
        {
            this.PrepocitatKontrolySucet = false;
            this.InicializovatSablony = true;
        }
    }
}
