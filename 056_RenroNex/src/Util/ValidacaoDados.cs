using System.Text.RegularExpressions;

namespace RenroNex.Util
{
    /// <summary>
    /// Métodos de validação de dados
    /// </summary>
    public static class ValidacaoDados
    {
        /// <summary>
        /// Validar se o número de CPF é válido
        /// </summary>
        /// <param name="cpf">Número de CPF</param>
        private static bool IsCpf(string cpf)
        {
            // Weights 10..2 apply to the first nine digits. The second array holds weights 11..2
            // for the nine digits plus the first check digit.
            int[] _multiplicadorCpf = new int[9] { 10, 9, 8, 7, 6, 5, 4, 3, 2 };
            int[] _multiplicadorCnpj = new int[10] { 11, 10, 9, 8, 7, 6, 5, 4, 3, 2 };

            cpf = cpf.Trim();
            // Only dots and hyphens are removed. Any other character, or a length other than 11,
            // fails or throws at int.Parse.
            cpf = cpf.Replace(".", "").Replace("-", "");

            if (cpf.Length != 11)
                return false;

            string _semente;
            string _digito;
            int _soma = 0;
            int _resto;

            for (int i = 0; i < 9; i++)
                _soma += int.Parse(cpf[i].ToString()) * _multiplicadorCpf[i];

            // A remainder of 0 or 1 gives check digit 0, otherwise 11 minus the remainder. For
            // example, a sum of 295 leaves 9, so the digit is 2.
            _resto = _soma % 11;

            if (_resto < 2)
                _resto = 0;
            else
                _resto = 11 - _resto;

            _digito = _resto.ToString();

            _semente = cpf.Substring(0, 9);
            _semente = _semente + _digito;
            _soma = 0;

            for (int i = 0; i < 10; i++)
                _soma += int.Parse(_semente[i].ToString()) * _multiplicadorCnpj[i];

            _resto = _soma % 11;
            if (_resto < 2)
                _resto = 0;
            else
                _resto = 11 - _resto;

            _digito = _digito + _resto;

            // Both check digits must equal the last two characters.
            return cpf.EndsWith(_digito);
        }

        /// <summary>
        /// Validar se o número de CNPJ é válido
        /// </summary>
        /// <param name="cnpj">Número de CNPJ</param>
        private static bool IsCnpj(string cnpj)
        {
            // Weights 5..2 then 9..2 for the first twelve digits, and 6..2 then 9..2 for thirteen
            // digits once the first check digit is appended.
            int[] _multiplicadorCpf = new int[12] { 5, 4, 3, 2, 9, 8, 7, 6, 5, 4, 3, 2 };
            int[] _multiplicadorCnpj = new int[13] { 6, 5, 4, 3, 2, 9, 8, 7, 6, 5, 4, 3, 2 };

            cnpj = cnpj.Trim();
            cnpj = cnpj.Replace(".", "").Replace("-", "").Replace("/", "");
            if (cnpj.Length != 14)
                return false;

            int _soma;
            int _resto;
            string _semente;
            string _digito;
            string _tempCnpj = cnpj.Substring(0, 12);

            _soma = 0;

            for (int i = 0; i < 12; i++)
                _soma += int.Parse(_tempCnpj[i].ToString()) * _multiplicadorCpf[i];

            _resto = (_soma % 11);
            if (_resto < 2)
                _resto = 0;
            else
                _resto = 11 - _resto;

            _digito = _resto.ToString();
            _tempCnpj = _tempCnpj + _digito;
            _soma = 0;

            for (int i = 0; i < 13; i++)
                _soma += int.Parse(_tempCnpj[i].ToString()) * _multiplicadorCnpj[i];

            _resto = (_soma % 11);

            if (_resto < 2)
                _resto = 0;
            else
                _resto = 11 - _resto;

            _digito += _resto.ToString();

            return cnpj.EndsWith(_digito);
        }

        /// <summary>
        /// Validar se o número de CPF ou CNPJ é válido
        /// </summary>
        /// <param name="valor">Número de CPF ou CNPJ</param>
        public static bool ValidarCPFCNPJ(string valor)
        {
            // Eleven digits after stripping means CPF. Any other length goes to the CNPJ check,
            // which rejects anything that is not 14.
            string valorSemSeparadores = valor.Replace(".", "").Replace("/", "").Replace("-", "");

            if (valorSemSeparadores.Length == 11)
                return ValidacaoDados.IsCpf(valor);
            else
                return ValidacaoDados.IsCnpj(valor);
        }

        /// <summary>
        /// Validar se o EMAIL é válido
        /// </summary>
        /// <param name="email">EMAIL</param>
        public static bool ValidarEmail(string email)
        {
            // Must start with a letter or digit. Single '_', '.' or '-' separators may sit between
            // alphanumeric runs, and the final label must be two or more letters.
            Regex reg = new Regex(@"^[A-Za-z0-9](([_\.\-]?[a-zA-Z0-9]+)*)@([A-Za-z0-9]+)(([\.\-]?[a-zA-Z0-9]+)*)\.([A-Za-z]{2,})$");

            return reg.IsMatch(email);
        }

        /// <summary>
        /// Validar se a placa do veículo é válida
        /// </summary>
        /// <param name="placa">Placa do veículo</param>
        public static bool ValidarPlacaVeiculo(string placa)
        {
            // The whole text must be three letters followed by four digits.
            Regex reg = new Regex(@"^[A-Za-z]{3}\d{4}$");

            return reg.IsMatch(placa);
        }
    }
}
