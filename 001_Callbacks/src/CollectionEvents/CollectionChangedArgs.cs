/*
 * Event data for a collection change that pairs the affected element with a System.ComponentModel
 * change action; both values stay mutable through getter and setter pairs after construction.
 */
using System;
using System.ComponentModel;

namespace CollectionEvents
{
    internal class CollectionChangedArgs : EventArgs
    {
        private object element;
        private CollectionChangeAction action;

        /// <summary>
        /// Leaves element null and action at its zero default until the setters are called.
        /// </summary>
        public CollectionChangedArgs()
        {
        }

        public CollectionChangedArgs(CollectionChangeAction action, object element)
        {
            this.element = element;
            this.action = action;
        }

        public object GetElement()
        {
            return element;
        }

        public void SetElement(object value)
        {
            element = value;
        }

        public CollectionChangeAction GetAction()
        {
            return action;
        }

        public void SetAction(CollectionChangeAction value)
        {
            action = value;
        }
    }
}
