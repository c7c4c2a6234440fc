/*
 * Keeps items in a list that subclasses expose for serialization, and validates them in one pass.
 * An empty list or a null entry throws InvalidValueException labelled with the subclass's name.
 * Otherwise each item's own Verify runs in order, so the first failing item stops the check.
 */
using System.Collections.Generic;

namespace Nordevio.Library.Document
{
    /// <summary>
    /// Wrapper around <see cref="List{T}"/> that enforces <see cref="IVerifiable.Verify"/> for all items upon validation.
    /// </summary>
    /// <typeparam name="T"></typeparam>
    public class XmlList<T> : IVerifiable
    {
        private readonly string name;
        protected readonly List<T> list = new List<T>();

        protected XmlList(string name)
        {
            this.name = name;
        }

        public int Count
        {
            get { return list.Count; }
        }

        public T this[int index]
        {
            get { return list[index]; }
        }

        public void Add(T item)
        {
            list.Add(item);
        }

        public void Verify()
        {
            if (list.Count == 0)
            {
                throw new InvalidValueException(name, "list cannot be empty");
            }

            foreach (var item in list)
            {
                if (item == null)
                {
                    throw new InvalidValueException(name, "list cannot contain null");
                }

                ((IVerifiable)item).Verify();
            }
        }
    }
}
