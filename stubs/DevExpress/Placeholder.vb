' Stand-in placeholder
